''' <summary>
''' Checks MainForm's search buttons against rows seeded with AddOrder, AddPacking and AddItem. Each
''' test starts with Reset, which empties the four tables and both mode combos, then adds only what
''' it needs. The date searches read their range from lbStDate and lbEnDate, which AddShipped sets
''' directly. The single searches read the boxes that the cboSearch mode enables and run from
''' btnOneSearch or from Enter in a box. Results are compared through the sorted Codes, so grid
''' order does not matter.
''' </summary>
Public Class SearchTests
    Private ReadOnly Ok As Action(Of Form) = Press(DialogResult.OK)

    <Fact>
    Public Sub StateDataListsTodayOrdersWithOrWithoutPacking()
        Reset()
        ' With empty tables, the only box shown is the no-shipments message.
        Assert.StartsWith("금일 출하 데이터가 존재하지 않습니다.", Assert.Single(Click(Main.btnStateData, Ok)))
        AddOrder("E1", "I1", Today, "P1")
        ' E2 has no packing code but is still listed, while E3, shipped on another day, is left
        ' out.
        AddOrder("E2", "I2", Today, "")
        AddOrder("E3", "I3", "2020-01-01", "P3")
        Click(Main.btnStateData)
        Assert.Equal(15, Main.dgvDataSearch.ColumnCount)
        Assert.Equal({"E1", "E2"}, Codes())
        ' Fifteen columns, ending with the serial, so there is no weight column as in the today
        ' list.
        Assert.Equal({"E1", "회사", "홍길동", "010-1234-5678", "서울", "참조", Today, "I1", "품목", "1", "0", "0", "INV1", "P1", "SN-P1"}, Cells(0))
    End Sub

    ''' <summary>
    ''' Each item gets an order E- and a packing P- plus the item, shipped inside the label range
    ''' set at the end.
    ''' </summary>
    Private Sub AddShipped(ParamArray items() As String)
        For Each item In items
            AddOrder("E-" & item, item, "2026-03-02", "P-" & item)
            AddPacking("P-" & item, Now, "S-" & item)
        Next
        Main.lbStDate.Text = "2026-03-01"
        Main.lbEnDate.Text = "2026-03-05"
    End Sub

    <Fact>
    Public Sub DateSearchOfAllListsShipmentsInTheRange()
        Reset()
        AddShipped("I1")
        ' Shipped one day after the range end, so it must not be listed.
        AddOrder("E-late", "I2", "2026-03-06", "P-I2")
        AddPacking("P-I2", Now, "S2")
        Main.cboModel.SelectedItem = "전체"
        Click(Main.btnSearch2)
        Assert.Equal({"E-I1"}, Codes())
        ' The all-model search shows 16 columns, one more than state data.
        Assert.Equal(16, Main.dgvDataSearch.ColumnCount)
    End Sub

    <Fact>
    Public Sub CategorySearchMatchesModelTypeAndColorCodes()
        Reset()
        ' MAXIMUM is ModelNum 3 and V2 is TypeNum 1. Purple stores 8, Black 1, Black_Gold 9, Pink 3.
        For Each item In {({"MX-P", 8}), ({"MX-K", 1}), ({"MX-G", 9}), ({"MX-N", 3})}
            ' Three numbers fill ModelNum, TypeNum and ColorNum.
            AddItem("telranorProdList", item(0), 3, 1, item(1))
        Next
        ' Type 0 matches the model but no type.
        AddItem("telranorProdList", "MX-1", 3, 0, 0)
        AddItem("telranorProdList", "PRO", 1, 0, 0)
        AddShipped("MX-P", "MX-K", "MX-G", "MX-N", "MX-1", "PRO")
        Main.cboModel.SelectedItem = "MAXIMUM"
        ' Choosing a model fills the type combo.
        Assert.Equal({"V1", "V2"}, Main.cboType.Items.Cast(Of String))
        Click(Main.btnSearch2)
        ' With no type chosen, every MAXIMUM item matches, including type 0, but PRO, model 1,
        ' does not.
        Assert.Equal({"E-MX-1", "E-MX-G", "E-MX-K", "E-MX-N", "E-MX-P"}, Codes())
        Main.cboType.SelectedIndex = 1
        ' V2 offers three colours, yet the items stored as 1 and 3 still match a search by type
        ' alone.
        Assert.Equal({"White", "Purple", "Black_Gold"}, Main.cboColor.Items.Cast(Of String))
        Click(Main.btnSearch2)
        Assert.Equal({"E-MX-G", "E-MX-K", "E-MX-N", "E-MX-P"}, Codes())
        Main.cboColor.SelectedItem = "Purple"
        Click(Main.btnSearch2)
        ' A chosen colour narrows the list to items with that ColorNum.
        Assert.Equal({"E-MX-P"}, Codes())
        Main.cboColor.SelectedItem = "Black_Gold"
        Click(Main.btnSearch2)
        Assert.Equal({"E-MX-G"}, Codes())
    End Sub

    <Fact>
    Public Sub ComponentSearchMatchesItemCodesOfTheComponent()
        Reset()
        ' One number fills ProdCode: both gels share 3 and CREAM has 6.
        AddItem("telranorComponentTbl", "GEL-1", 3)
        AddItem("telranorComponentTbl", "GEL-2", 3)
        AddItem("telranorComponentTbl", "CREAM", 6)
        AddShipped("GEL-1", "GEL-2", "CREAM")
        Main.cboModel.SelectedItem = "구성품"
        Assert.Equal(73, Main.cboType.Items.Count)
        Main.cboType.SelectedItem = "블루밍 젤"
        Click(Main.btnSearch2)
        ' The chosen component matches every item code under its ProdCode: both gels, not CREAM.
        Assert.Equal({"E-GEL-1", "E-GEL-2"}, Codes())
    End Sub

    <Fact>
    Public Sub CategorySearchTellsWhatIsMissing()
        Reset()
        Main.cboModel.SelectedIndex = -1
        ' Each missing choice has its own box: no model, component mode with no component, a model
        ' with no registered items.
        Assert.StartsWith("검색 결과가 없습니다.", Assert.Single(Click(Main.btnSearch2, Ok)))
        Main.cboModel.SelectedItem = "구성품"
        Assert.StartsWith("검색할 구성 품목을 선택하여 주십시오.", Assert.Single(Click(Main.btnSearch2, Ok)))
        Main.cboModel.SelectedItem = "ALTO"
        Assert.StartsWith("등록된 데이터가 존재하지 않습니다.", Assert.Single(Click(Main.btnSearch2, Ok)))
    End Sub

    <Fact>
    Public Sub PackingDaySearchListsPackingRecordsInTheRange()
        Reset()
        AddPacking("P1", #2026-03-01 10:00#, "S1")
        AddPacking("P2", #2026-03-05 23:00#, "S2")
        ' A time late on the end day is included and midnight after it is not, so the range covers
        ' whole days.
        AddPacking("P3", #2026-03-06 00:00#, "S3")
        Main.lbStDate.Text = "2026-03-01"
        Main.lbEnDate.Text = "2026-03-05"
        Click(Main.btnpackDay)
        Assert.Equal(106, Main.dgvDataSearch.ColumnCount)
        Assert.Equal({"P1", "P2"}, Codes())
        ' Found by code, since grid order is not fixed.
        Dim row = Cells(Array.IndexOf(Codes(), "P1"))
        Assert.StartsWith("2026-03-01", row(1))
        ' Columns 2 and 3 hold the main serial and the set count; 91 holds the MAXIMUM serial and
        ' 105 the weight.
        Assert.Equal({"S1", "1"}, row.Skip(2).Take(2))
        Assert.Equal("S1-M", row(91))
        Assert.Equal("1.5", row(105))
    End Sub

    <Fact>
    Public Sub CustomerSearchByNamePhoneOrBoth()
        Reset()
        ' Two orders share the name and two share the phone, so each filter gives a different
        ' pair.
        AddOrder("E1", "I1", Today, "P1", "홍길동", "010-1")
        AddOrder("E2", "I2", Today, "P2", "홍길동", "010-2")
        AddOrder("E3", "I3", Today, "P3", "김철수", "010-1")
        For Each p In {"P1", "P2", "P3"}
            AddPacking(p, Now, "S")
        Next
        Main.cboSearch.SelectedIndex = 0
        Assert.False(Main.btnDelProd.Visible)
        Assert.StartsWith("고객명 혹은 전화번호를 입력하지 않았습니다.", Assert.Single(Click(Main.btnOneSearch, Ok)))
        Main.txbOrder.Text = "홍길동"
        ' Enter in a box searches just as the button does.
        Enter(Main.txbOrder)
        Assert.Equal({"E1", "E2"}, Codes())
        Main.txbPhone.Text = "010-1"
        Click(Main.btnOneSearch)
        ' With both filled, an order must match the name and the phone.
        Assert.Equal({"E1"}, Codes())
        Main.txbOrder.Text = ""
        Enter(Main.txbPhone)
        ' With the name cleared, the phone alone picks E1 and E3.
        Assert.Equal({"E1", "E3"}, Codes())
        Main.txbPhone.Text = "010-9"
        Assert.StartsWith("데이터가 존재하지 않습니다.", Assert.Single(Click(Main.btnOneSearch, Ok)))
    End Sub

    <Fact>
    Public Sub OrderCodeSearchTypedWholeOrBuiltFromDateAndNumber()
        Reset()
        AddOrder("E040221/20260301/1", "I1", Today, "P1")
        AddOrder("E040221/20260301/2", "I2", Today, "P2")
        AddPacking("P1", Now, "S1")
        AddPacking("P2", Now, "S2")
        Main.cboSearch.SelectedIndex = 1
        Main.txbStNum.Text = ""
        Assert.StartsWith("정보를 입력하지 않았습니다.", Assert.Single(Click(Main.btnOneSearch, Ok)))
        Main.txbStNum.Text = "E040221/20260301/1"
        Click(Main.btnOneSearch)
        Assert.Equal({"E040221/20260301/1"}, Codes())
        ' With the barcode box unchecked, the code is built from the date and number boxes and
        ' must pick the order ending in them.
        Main.ckbBarcode.Checked = False
        Main.txbSteDate.Text = "20260301"
        Main.txbSteNum.Text = "2"
        Click(Main.btnOneSearch)
        Assert.Equal({"E040221/20260301/2"}, Codes())
    End Sub

    <Fact>
    Public Sub PackingAndInvoiceSearch()
        Reset()
        AddOrder("E1", "I1", Today, "P1", invoice:="INV-A")
        AddOrder("E2", "I2", Today, "P2", invoice:="INV-B")
        AddPacking("P1", Now, "S1")
        AddPacking("P2", Now, "S2")
        Main.cboSearch.SelectedIndex = 2
        Assert.StartsWith("검색할 정보를 입력하지 않았습니다.", Assert.Single(Click(Main.btnOneSearch, Ok)))
        Main.txbPack.Text = "P2"
        Enter(Main.txbPack)
        Assert.Equal({"E2"}, Codes())
        ' The invoice radio switches the search to the invoice box.
        Main.rdbInv.Checked = True
        Main.txbInv.Text = "INV-A"
        Enter(Main.txbInv)
        Assert.Equal({"E1"}, Codes())
    End Sub

    <Fact>
    Public Sub PackingDataSearchByCodeOrSerial()
        Reset()
        AddPacking("P1", Now, "AB-100")
        AddPacking("P2", Now, "AB-200")
        AddPacking("P3", Now, "CD-100")
        Main.cboSearch.SelectedIndex = 2
        Main.rdbInv.Checked = True
        Main.cboSearch.SelectedIndex = 3
        ' Moving to mode 3 after choosing invoice in mode 2 must still enable the packing box.
        Assert.True(Main.txbPack.Enabled)
        Assert.StartsWith("검색할 정보를 입력하지 않았습니다.", Assert.Single(Click(Main.btnOneSearch, Ok)))
        Main.txbPack.Text = "P2"
        Click(Main.btnOneSearch)
        Assert.Equal({"P2"}, Codes())
        Assert.Equal(106, Main.dgvDataSearch.ColumnCount)
        Main.rdbPack.Checked = True
        Main.txbPack.Text = "100"
        Enter(Main.txbPack)
        ' A serial search matches part of the serial, so 100 finds AB-100 and CD-100.
        Assert.Equal({"P1", "P3"}, Codes())
    End Sub
End Class
