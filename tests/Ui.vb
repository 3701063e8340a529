<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's default-instance forms as a user would and answers the boxes they open.
''' </summary>
Module Ui
    Public ReadOnly Property Main As SalePacking_Search_Data.MainForm
        Get
            Dim form = SalePacking_Search_Data.My.MyProject.Forms.MainForm
            If Not form.Visible Then
                form.Show()
                LoadedDates = {form.lbStDate.Text, form.lbEnDate.Text}
            End If
            Return form
        End Get
    End Property

    ''' <summary>
    ''' The date labels as MainForm_Load left them, before any test changed them.
    ''' </summary>
    Public LoadedDates() As String

    Public ReadOnly Today As String = Format(Now, "yyyy-MM-dd")

    ''' <summary>
    ''' Runs action while a timer hands each box or dialog that opens, in turn, to the next answer.
    ''' Returns the text of every message box shown.
    ''' </summary>
    Public Function Answer(action As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim shown As New List(Of String)
        Dim handled As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f Is Main OrElse handled.Contains(f) OrElse Not f.Visible Then Continue For
                    handled.Add(f)
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then shown.Add(text.GetValue(f))
                    ' Posted, so that a box the answer opens is seen by a later tick: Mono's timer
                    ' does not tick again while a tick is still running.
                    Dim reply = If(handled.Count <= answers.Length, answers(handled.Count - 1), Press(DialogResult.Cancel))
                    f.BeginInvoke(Sub() reply(f))
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Assert.Equal(answers.Length, handled.Count)
        Return shown
    End Function

    Public Function Click(button As Button, ParamArray answers() As Action(Of Form)) As List(Of String)
        Return Answer(Sub() button.PerformClick(), answers)
    End Function

    Public Function Press(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>
    ''' Runs a statement with @p0, @p1 ... bound to values, and returns the first value of a query.
    ''' </summary>
    Public Function Sql(text As String, ParamArray values() As Object) As Object
        Using conn As New MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings("SalePackingDB").ConnectionString),
              cmd As New MySqlCommand(text, conn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Empties the tables and puts both mode combos back to no choice.
    ''' </summary>
    Public Sub Reset()
        Main.cboSearch.SelectedIndex = -1
        Main.cboModel.SelectedIndex = -1
        For Each table In {"telranorOrderDB.telranorOrderTbl", "telranorTesterDB.telranorSalesPackingTbl", "telranorTesterDB.telranorProdList", "telranorTesterDB.telranorComponentTbl"}
            Sql("DELETE FROM " & table)
        Next
    End Sub

    Public Sub AddOrder(code As String, item As String, shipped As String, packing As String, Optional name As String = "홍길동", Optional phone As String = "010-1234-5678", Optional invoice As String = "INV1")
        Sql("INSERT INTO telranorOrderDB.telranorOrderTbl (Order_Code, Account_Name, Orderer_Name, Phone_Number, Address, Refer, Shipment_Date, Item_Code, Item_Name, Item_Count, Apply_Face, Apply_Eye, Invoice_Number, Packing_Code, Serial_Number, Buy_Type, release_state) VALUES (@p0, '회사', @p1, @p2, '서울', '참조', @p3, @p4, '품목', 1, 0, 0, @p5, @p6, CONCAT('SN-', @p6), '구매', '출고')",
            code, name, phone, shipped, item, invoice, packing)
    End Sub

    Public Sub AddPacking(code As String, packed As Date, serial As String)
        Sql("INSERT INTO telranorTesterDB.telranorSalesPackingTbl (PackingCode, Data, Main_Product_SN, MAXIMUM_SN, Set_Cnt, Weight) VALUES (@p0, @p1, @p2, @p3, 1, '1.5')", code, packed, serial, serial & "-M")
    End Sub

    Public Sub AddItem(table As String, code As String, ParamArray numbers() As Integer)
        If numbers.Length = 1 Then
            Sql("INSERT INTO telranorTesterDB." & table & " (ItemCode, ProdCode) VALUES (@p0, @p1)", code, numbers(0))
        Else
            Sql("INSERT INTO telranorTesterDB." & table & " (ItemCode, ModelNum, TypeNum, ColorNum) VALUES (@p0, @p1, @p2, @p3)", code, numbers(0), numbers(1), numbers(2))
        End If
    End Sub

    ''' <summary>
    ''' Presses Enter in a box, as the user does to search.
    ''' </summary>
    Public Function Enter(box As TextBox, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return Answer(Sub() onKeyDown.Invoke(box, {New KeyEventArgs(Keys.Enter)}), answers)
    End Function

    ''' <summary>
    ''' Column 0 of every data row, sorted.
    ''' </summary>
    Public Function Codes() As String()
        Return Enumerable.Range(0, Main.dgvDataSearch.Rows.Count - 1).Select(Function(i) Convert.ToString(Main.dgvDataSearch.Rows(i).Cells(0).Value)).OrderBy(Function(c) c).ToArray()
    End Function

    Public Function Cells(row As Integer) As String()
        Return Enumerable.Range(0, Main.dgvDataSearch.ColumnCount).Select(Function(i) Convert.ToString(Main.dgvDataSearch.Rows(row).Cells(i).Value)).ToArray()
    End Function
End Module
