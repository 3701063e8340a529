''' <summary>
''' Edits the start and end dates held in two MainForm labels: Load splits each label's
''' year-month-day text into three controls, OK rebuilds both dates, checks their order, writes them
''' back and closes, and Cancel closes leaving the labels as they were.
''' </summary>
Public Class Today_Change
    Private Sub btnTodayOK_Click(sender As Object, e As EventArgs) Handles btnTodayOK.Click
        Dim start_date As Date
        Dim fin_date As Date
        Try
            ' Joining the three texts and assigning the result to a Date converts the string, so
            ' an impossible day throws the InvalidCastException caught below.
            start_date = nud_st_year.Text + "-" + nud_st_month.Text + "-" + nud_st_day.Text
            fin_date = nud_en_year.Text + "-" + nud_en_month.Text + "-" + nud_en_day.Text
        Catch ex As InvalidCastException
            ' A day past the end of its month, such as 4-31, is no date.
            MsgBox("존재하지 않는 날짜입니다." + vbCrLf + "날짜를 다시 지정하여 주십시오.", MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' Equal dates give a difference of zero and pass, so a single-day range is accepted.
        If Not (DateDiff(DateInterval.Day, start_date, fin_date) >= 0) Then
            MsgBox("시작 날짜가 끝 날짜보다 큽니다." + vbCrLf + "날짜를 다시 지정하여 주십시오.", MsgBoxStyle.Critical)
        Else
            ' Load splits these labels at "-", so the text is written in the year-month-day
            ' shape whatever the culture's short date.
            MainForm.lbStDate.Text = Format(start_date, "yyyy-MM-dd")
            MainForm.lbEnDate.Text = Format(fin_date, "yyyy-MM-dd")
            Me.Close()
        End If
    End Sub

    Private Sub btnTodayCC_Click(sender As Object, e As EventArgs) Handles btnTodayCC.Click
        Me.Close()
    End Sub

    Private Sub Today_Change_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Text before the first "-" is the year; the rest is split again at its own first "-" into
        ' month and day.
        nud_st_year.Text = Mid(MainForm.lbStDate.Text, 1, InStr(1, MainForm.lbStDate.Text, "-") - 1)
        Dim temp_text As String = Mid(MainForm.lbStDate.Text, InStr(1, MainForm.lbStDate.Text, "-") + 1, MainForm.lbStDate.Text.Length)
        nud_st_month.Text = Mid(temp_text, 1, InStr(1, temp_text, "-") - 1)
        temp_text = Mid(temp_text, InStr(1, temp_text, "-") + 1, temp_text.Length)
        nud_st_day.Text = Mid(temp_text, 1, temp_text.Length)

        ' The end label is split the same way.
        nud_en_year.Text = Mid(MainForm.lbEnDate.Text, 1, InStr(1, MainForm.lbEnDate.Text, "-") - 1)
        temp_text = Mid(MainForm.lbEnDate.Text, InStr(1, MainForm.lbEnDate.Text, "-") + 1, MainForm.lbEnDate.Text.Length)
        nud_en_month.Text = Mid(temp_text, 1, InStr(1, temp_text, "-") - 1)
        temp_text = Mid(temp_text, InStr(1, temp_text, "-") + 1, temp_text.Length)
        nud_en_day.Text = Mid(temp_text, 1, temp_text.Length)
    End Sub
End Class
