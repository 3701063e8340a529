''' <summary>
''' Checks the three delete modes of btnDelProd, chosen by cboSearch index 1, 2 and 3, against
''' seeded tables: each test searches, selects one grid cell, presses delete and reads the tables
''' back through Sql. AddTwoOrders must run first, since the asserts count rows by a NULL
''' Packing_Code. Answers given to Click are used in order, one for each box that opens, and their
''' count must equal the number of boxes the delete shows.
''' </summary>
Public Class DeleteTests
    Private ReadOnly Ok As Action(Of Form) = Press(DialogResult.OK)

    ''' <summary>
    ''' Order E1 gets two items on packing P1 and E2 one item on P2, so deleting E1 must touch two
    ''' rows and leave E2's row alone.
    ''' </summary>
    Private Sub AddTwoOrders()
        Reset()
        AddOrder("E1", "I1", Today, "P1")
        AddOrder("E1", "I2", Today, "P1")
        AddOrder("E2", "I3", Today, "P2")
        AddPacking("P1", Now, "S1")
        AddPacking("P2", Now, "S2")
    End Sub

    ''' <summary>
    ''' Clearing first leaves exactly one selected cell, which the delete works from.
    ''' </summary>
    Private Sub SelectCell(row As Integer, column As Integer)
        Main.dgvDataSearch.ClearSelection()
        Main.dgvDataSearch.Rows(row).Cells(column).Selected = True
    End Sub

    <Fact>
    Public Sub OrderCodeDeleteClearsEveryItemOfTheOrder()
        AddTwoOrders()
        Main.cboSearch.SelectedIndex = 1
        Main.ckbBarcode.Checked = True
        Main.txbStNum.Text = "E1"
        Click(Main.btnOneSearch)
        SelectCell(1, 3)
        ' Cancel on the confirmation must leave every order row with its packing code.
        Assert.Equal({"E1" & vbNewLine & "전표 데이터를 삭제하시겠습니까?"}, Click(Main.btnDelProd, Press(DialogResult.Cancel)))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM telranorOrderDB.telranorOrderTbl WHERE Packing_Code IS NULL"))
        ' The first answer confirms and the second closes the completion box.
        Assert.Equal({"E1" & vbNewLine & "전표 데이터를 삭제하시겠습니까?", "삭제 완료"}, Click(Main.btnDelProd, Ok, Ok))
        ' Both items of E1 lose their shipping fields, and their invoice, packing, serial and the
        ' packing's weight are kept in note, joined by slashes.
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM telranorOrderDB.telranorOrderTbl WHERE Packing_Code IS NULL AND Shipment_Date IS NULL AND Invoice_Number IS NULL AND Serial_Number IS NULL AND Buy_Type IS NULL AND release_state IS NULL AND note = 'INV1/P1/SN-P1/1.5'"))
        Assert.Equal("P2", Sql("SELECT Packing_Code FROM telranorOrderDB.telranorOrderTbl WHERE Order_Code = 'E2'"))
    End Sub

    <Fact>
    Public Sub PackingDeleteClearsTheOrdersAndKeepsThePackingUnderANewCode()
        AddTwoOrders()
        Main.cboSearch.SelectedIndex = 2
        Main.txbPack.Text = "P1"
        Click(Main.btnOneSearch)
        SelectCell(0, 0)
        Click(Main.btnDelProd, Ok, Ok)
        ' A packing delete clears the order rows the same way an order delete does.
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM telranorOrderDB.telranorOrderTbl WHERE Packing_Code IS NULL AND note = 'INV1/P1/SN-P1/1.5'"))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = 'P1'"))
        ' The packing row is not removed but renamed to NULL_ plus its old code, with its serial
        ' columns emptied and their old values kept in note in a fixed slash-separated order; here
        ' only the main serial and the MAXIMUM serial are non-empty.
        Assert.Equal(String.Join("/", "S1", "", "", "", "", "", "", "", "", "S1-M", "", "", "", "", "", ""),
                     Sql("SELECT note FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = 'NULL_P1' AND Main_Product_SN IS NULL AND MAXIMUM_SN IS NULL"))
        Assert.Equal("S2", Sql("SELECT Main_Product_SN FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = 'P2'"))
    End Sub

    <Fact>
    Public Sub PackingDataDeleteClearsOnlyThePackingRecord()
        AddTwoOrders()
        Main.cboSearch.SelectedIndex = 3
        Main.rdbInv.Checked = True
        Main.txbPack.Text = "P2"
        Click(Main.btnOneSearch)
        SelectCell(0, 5)
        Click(Main.btnDelProd, Ok, Ok)
        ' Packing-data mode renames P2 in the same way; only the first note field is checked.
        Assert.Equal("S2", Sql("SELECT note FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = 'NULL_P2' AND Main_Product_SN IS NULL").ToString().Split("/"c)(0))
        ' Unlike the other two modes, no order row is cleared.
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM telranorOrderDB.telranorOrderTbl WHERE Packing_Code IS NULL"))
        Assert.Equal("S1", Sql("SELECT Main_Product_SN FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = 'P1'"))
    End Sub

    <Fact>
    Public Sub DeleteWithoutASelectedCellShowsTheError()
        AddTwoOrders()
        Main.cboSearch.SelectedIndex = 1
        Main.txbStNum.Text = "E1"
        Click(Main.btnOneSearch)
        Main.dgvDataSearch.ClearSelection()
        ' With no cell selected, only the error box appears and nothing is asked or written.
        Assert.Equal({"오류가 발생하였습니다. 데이터를 확인하여 주십시오."}, Click(Main.btnDelProd, Ok))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM telranorOrderDB.telranorOrderTbl WHERE Packing_Code IS NULL"))
    End Sub
End Class
