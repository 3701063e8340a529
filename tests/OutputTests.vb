''' <summary>
''' Covers MainForm's date dialog, CSV export, reset and exit buttons. The date test drives the
''' Today_Change dialog that MainForm opens: SetRange fills its six date boxes and presses one of
''' its buttons from inside an answer, and the range it writes to lbStDate and lbEnDate is the one
''' btnpackDay then searches. Export presses btnExcel and reads back the file written under
''' Load_Data in a folder named after today, and the test expects a suffix on each later export in
''' that folder.
''' </summary>
Public Class OutputTests
    Private ReadOnly Ok As Action(Of Form) = Press(DialogResult.OK)

    ''' <summary>
    ''' Builds an answer for the dialog: fills the year, month and day of both ends, then clicks
    ''' whichever button the selector picks, OK or cancel.
    ''' </summary>
    Private Shared Function SetRange(start As Date, finish As Date, button As Func(Of Today_Change, Button)) As Action(Of Form)
        Return Sub(f)
                   Dim dialog = DirectCast(f, Today_Change)
                   dialog.nud_st_year.Text = start.Year : dialog.nud_st_month.Text = start.Month : dialog.nud_st_day.Text = start.Day
                   dialog.nud_en_year.Text = finish.Year : dialog.nud_en_month.Text = finish.Month : dialog.nud_en_day.Text = finish.Day
                   button(dialog).PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub DateDialogSetsTheRangeThatSearchesUse()
        Reset()
        Main.lbStDate.Text = "2026-03-05"
        Main.lbEnDate.Text = "2026-11-19"
        ' Filled inside the answer while the dialog is open, so the asserts can check what the
        ' dialog loaded.
        Dim loaded As String = Nothing
        ' A culture whose short date is not year-month-day must not reach the labels.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Click(Main.btnDateCh, Sub(f)
                                  Dim dialog = DirectCast(f, Today_Change)
                                  loaded = String.Join(" ", dialog.nud_st_year.Value, dialog.nud_st_month.Value, dialog.nud_st_day.Value, dialog.nud_en_year.Value, dialog.nud_en_month.Value, dialog.nud_en_day.Value)
                                  SetRange(#2026-04-07#, #2026-04-07#, Function(d) d.btnTodayOK)(f)
                              End Sub)
        ' The dialog starts from the labels' current range, split into year, month and day.
        Assert.Equal("2026 3 5 2026 11 19", loaded)
        ' Confirming writes both labels as year-month-day, even under en-US.
        Assert.Equal({"2026-04-07", "2026-04-07"}, {Main.lbStDate.Text, Main.lbEnDate.Text})

        ' Start after end: OK shows a warning box and keeps the dialog open, so cancel closes it,
        ' and the trailing Ok answers the warning.
        Dim shown = Click(Main.btnDateCh, Sub(f)
                                              SetRange(#2026-04-09#, #2026-04-08#, Function(d) d.btnTodayOK)(f)
                                              DirectCast(f, Today_Change).btnTodayCC.PerformClick()
                                          End Sub, Ok)
        Assert.StartsWith("시작 날짜가 끝 날짜보다 큽니다.", Assert.Single(shown))
        shown = Click(Main.btnDateCh, Sub(f)
                                          Dim dialog = DirectCast(f, Today_Change)
                                          ' Day 31 of month 4 does not exist; the Finally makes
                                          ' sure cancel still closes the dialog if OK throws.
                                          dialog.nud_st_month.Text = 4 : dialog.nud_st_day.Text = 31
                                          Try
                                              dialog.btnTodayOK.PerformClick()
                                          Finally
                                              dialog.btnTodayCC.PerformClick()
                                          End Try
                                      End Sub, Ok)
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Assert.StartsWith("존재하지 않는 날짜입니다.", Assert.Single(shown))
        ' Cancel discards the entered range, so the labels keep the last confirmed one.
        Click(Main.btnDateCh, SetRange(#2026-01-01#, #2026-12-31#, Function(d) d.btnTodayCC))
        Assert.Equal({"2026-04-07", "2026-04-07"}, {Main.lbStDate.Text, Main.lbEnDate.Text})

        AddPacking("P1", #2026-04-07 09:00#, "S1")
        AddPacking("P2", #2026-04-08 09:00#, "S2")
        ' Only P1 was packed on the confirmed day, so only P1 is listed.
        Click(Main.btnpackDay)
        Assert.Equal({"P1"}, Codes())
    End Sub

    ''' <summary>
    ''' Exports the grid and returns the file as header and rows, each split into its fields as a CSV
    ''' reader does: a quote opens a quoted field only at the start of a field.
    ''' </summary>
    Private Function Export(name As String) As String()()
        ' Every export must end with exactly one completion box.
        Assert.Equal({"엑셀 파일 저장이 완료되었습니다."}, Click(Main.btnExcel, Ok))
        Dim path = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Load_Data", Folder, name)
        ' Blank lines are dropped, and group 1 keeps a quoted field together with its quotes, so
        ' the line E1,"x, y" yields E1 and "x, y" with the quotes still on.
        Return File.ReadAllLines(path, System.Text.Encoding.UTF8).Where(Function(l) l <> "").Select(Function(l) Text.RegularExpressions.Regex.Matches(l, "(?:^|,)(""(?:[^""]|"""")*""(?=,|$)|[^,]*)").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value).ToArray()).ToArray()
    End Function

    ''' <summary>
    ''' Taken from the clock without zero padding, so month 3, day 9 ends in _3_9.
    ''' </summary>
    Private ReadOnly Folder As String = Now.Year & "_" & Now.Month & "_" & Now.Day

    <Fact>
    Public Sub CsvExportWritesEachLayoutUnderItsHeader()
        Reset()
        Dim data = AppDomain.CurrentDomain.BaseDirectory & "Load_Data"
        ' Removing Load_Data first makes the first export get the plain folder name.
        If Directory.Exists(data) Then Directory.Delete(data, True)
        Main.dgvDataSearch.Columns.Clear()
        ' With no columns, the export stops at the nothing-to-save box.
        Assert.StartsWith("저장할 데이터가 없습니다.", Assert.Single(Click(Main.btnExcel, Ok)))

        AddOrder("E1", "I1", Today, "P1")
        AddPacking("P1", Now, "S1")
        ' These counts must show up in the packing-day export under their headers.
        Sql("UPDATE telranorTesterDB.telranorSalesPackingTbl SET Elicolltonercnt = 7, Gummycnt = 5, Stickjellycnt = 6")
        Sql("UPDATE telranorOrderDB.telranorOrderTbl SET Refer = '문 앞, 부재시'")
        Click(Main.btnToday)
        Dim csv = Export(Folder & ".CSV")
        Assert.Equal({"전표번호", "회사명", "주문자명", "전화번호", "참조", "등록일자", "품목코드", "품목명", "수량", "페이스샷", "눈가샷", "송장번호", "패킹번호", "제품 시리얼 번호", "무게"}, csv(0))
        ' The phone gets a leading apostrophe, and the field with a comma, the date, the count and
        ' the weight come out quoted.
        Assert.Equal({"E1", "회사", "홍길동", "'010-1234-5678", """문 앞, 부재시""", """" & Today & """", "I1", "품목", """1""", "0", "0", "INV1", "P1", "SN-P1", """1.5"""}, csv(1))

        ' Commas in the address and item name must come out quoted in the state-data layout.
        Sql("UPDATE telranorOrderDB.telranorOrderTbl SET Address = '서울시 강남구, 101호', Item_Name = 'PRO 세트, 화이트'")
        Click(Main.btnStateData)
        csv = Export(Folder & "_1.CSV")
        ' The state-data layout has 15 columns; fields are found by header, not position.
        Assert.Equal(15, csv(0).Length)
        Assert.Equal(15, csv(1).Length)
        Assert.Equal("전표번호", csv(0)(0))
        Assert.Equal("E1", csv(1)(0))
        Assert.Equal("'010-1234-5678", csv(1)(Array.IndexOf(csv(0), "전화번호")))
        Assert.Equal("""서울시 강남구, 101호""", csv(1)(Array.IndexOf(csv(0), "주소")))
        Assert.Equal("""PRO 세트, 화이트""", csv(1)(Array.IndexOf(csv(0), "품목명")))
        Assert.Equal("I1", csv(1)(Array.IndexOf(csv(0), "품목코드")))
        Assert.Equal("SN-P1", csv(1)(Array.IndexOf(csv(0), "제품 시리얼번호")))

        Main.lbStDate.Text = Today
        Main.lbEnDate.Text = Today
        Click(Main.btnpackDay)
        csv = Export(Folder & "_2.CSV")
        ' The packing-day layout has 106 columns, and values are again found by header.
        Assert.Equal(106, csv(0).Length)
        Assert.Equal(106, csv(1).Length)
        For Each field In {({"엘릭시르 콜라겐 토너", "7"}), ({"구미젤리", "5"}), ({"스틱젤리", "6"}), ({"MAXIMUM_번호", "S1-M"}), ({"측정무게", "1.5"})}
            Assert.Equal(field(1), csv(1)(Array.IndexOf(csv(0), field(0))))
        Next
    End Sub

    <Fact>
    Public Sub ResetEmptiesTheGrid()
        Reset()
        AddOrder("E1", "I1", Today, "P1")
        AddPacking("P1", Now, "S1")
        Click(Main.btnToday)
        Assert.Equal({"E1"}, Codes())
        Click(Main.btnReset)
        ' After reset, Codes finds no data rows.
        Assert.Empty(Codes())
    End Sub

    <Fact>
    Public Sub ExitAsksAndNoKeepsTheProgramRunning()
        ' Answering No to the exit question must leave the main window open.
        Assert.Equal({"프로그램을 종료하시겠습니까?"}, Click(Main.btnExit, Press(DialogResult.No)))
        Assert.True(Main.Visible)
    End Sub
End Class
