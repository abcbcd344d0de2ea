' Date-picker dialog: Set writes the calendar's selected start date into frmSetInfosImage's date
' box and closes, while Exit closes without changing it.
Option Compare Text

Public Class frmCalender

    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click

        ' Only the first day of a range selection is copied, and the Date becomes text through
        ' implicit conversion.
        frmSetInfosImage.TextBox_Date.Text = MonthCalendar1.SelectionStart.Date
        Me.Close()

    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click

        Me.Close()

    End Sub

End Class
