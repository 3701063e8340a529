''' <summary>
''' Checks the main window's first state and its today list. Main shows the form once and records
''' the date labels right after it loads, so LoadedDates holds today twice before any test changes
''' them.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowLoadsWithTodayAndModels()
        Assert.EndsWith("SalePacking Search Data Ver 1.1.1", Main.Text)
        Assert.Equal({Today, Today}, LoadedDates)
        Assert.Equal({"PRO", "LUX", "MAXIMUM", "ALPHA", "ALTO", "Effect", "구성품", "전체"}, Main.cboModel.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub TodayListsShippedOrdersWithTheirPacking()
        Reset()
        AddOrder("E1", "I1", Today, "P1")
        AddOrder("E2", "I2", Today, "P-none")
        AddOrder("E3", "I3", "2020-01-01", "P3")
        AddPacking("P1", Now, "S1")
        AddPacking("P3", Now, "S3")
        Main.btnToday.PerformClick()
        Assert.Equal(2, Main.dgvDataSearch.Rows.Count)
        Assert.Equal({"E1", "회사", "홍길동", "010-1234-5678", "서울", "참조", Today, "I1", "품목", "1", "0", "0", "INV1", "P1", "SN-P1", "1.5"}, Cells(0))
    End Sub
End Class
