' Looks up a typed address with a web geocoding request, then pulls the coordinates and address
' out of the returned XML by plain text search. It shows them as "latitude,longitude" plus one
' address part per line. Set copies that location into whichever open form last had focus, and the
' Google button opens it in the browser. Option Compare Text makes the = and <> string comparisons
' here, such as the form-name checks, ignore case.
Option Compare Text
Public Class frmFindLocation

    Private Sub frmFindLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        Language(Me)
        Me.BackgroundImage = BG_Image

    End Sub

    Private Sub Button_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_Find.Click
        Try
            ' Both boxes are cleared first so that a failed lookup or an exception leaves no stale
            ' result for Button_Set or Button_CheckGoogle to use.
            TextBox_Location.Text = ""
            TextBox_Result.Text = ""

            Dim sTmp As String = GetHttpWebRequest("http://maps.google.com/maps/geo?output=xml&q=" & Uri.EscapeDataString(TextBox_Adresse.Text))

            Dim st As Integer
            Dim en As Integer
            st = vbInStr(1, sTmp, "<coordinates>")

            If st > 0 Then
                en = vbInStr(1, sTmp, "</coordinates>")
                ' 13 is the length of "<coordinates>", so the text taken starts just after the
                ' opening tag and stops before the closing tag.
                Dim sTmp2 As String = vbMid(sTmp, st + 13, en - st - 13)

                If sTmp2 <> "" Then
                    Dim strBreak() As String = sTmp2.Split(",")
                    ' Coordinates arrive as longitude,latitude (possibly followed by more parts),
                    ' so the first two parts are swapped: "2.35,48.85,0" becomes "48.85,2.35".
                    ' Fewer than two parts throws, and the Catch block reports it.
                    TextBox_Location.Text &= strBreak(1) & "," & strBreak(0)

                    '------------------------------
                    Dim strAddr As String = ""

                    st = vbInStr(1, sTmp, "<address>")
                    en = vbInStr(1, sTmp, "</address>")
                    ' 9 is the length of "<address>". The same tag-slicing is used as for the
                    ' coordinates.
                    strAddr = vbMid(sTmp, st + 9, en - st - 9)
                    If strAddr <> "" Then
                        Dim strBreakAddr() As String = strAddr.Split(",")

                        ' Each comma-separated address part goes on its own line, with a newline
                        ' added only between parts.
                        For r = 0 To strBreakAddr.GetUpperBound(0)
                            If TextBox_Result.Text <> "" Then TextBox_Result.Text &= Environment.NewLine
                            TextBox_Result.Text &= strBreakAddr(r)
                        Next
                    End If

                    '-----------------------------

                    Button_Set.Visible = True
                    PictureBox_Map.Visible = True
                    Button_CheckGoogle.Visible = True
                Else
                    ' The message is taken from the language ini file, and the built-in French
                    ' text is used when the key is empty.
                    Dim sTmp3 As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#37")
                    If sTmp3 = "" Then sTmp3 = "L'adresse indiquée n'est pas une adresse reconnue par Google Map"
                    TextBox_Result.Text = sTmp3
                    Button_Set.Visible = False
                    PictureBox_Map.Visible = False
                    Button_CheckGoogle.Visible = False
                End If

            Else
                Dim sTmp3 As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#37")
                If sTmp3 = "" Then sTmp3 = "L'adresse indiquée n'est pas une adresse reconnue par Google Map"
                TextBox_Result.Text = sTmp3
                Button_Set.Visible = False
                PictureBox_Map.Visible = False
                Button_CheckGoogle.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_GetLacation_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, vbOKOnly, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_Set.Click
        ' The target field is filled only if the form that last had focus is still visible. In
        ' every case this form then closes.
        If V_FormLastFocus = "frmSetInfosImage" And frmSetInfosImage.Visible Then
            frmSetInfosImage.ComboBox_Location.Text = TextBox_Location.Text

        ElseIf V_FormLastFocus = "frmMetaTags" And frmMetaTags.Visible Then
            ' The location is split at its first comma: the text before it becomes the latitude
            ' and the text after it becomes the longitude.
            frmMetaTags.TextBox_Latitude.Text = vbLeft(TextBox_Location.Text, vbInStr(1, TextBox_Location.Text, ",") - 1)
            frmMetaTags.TextBox_Longitude.Text = vbRight(TextBox_Location.Text, TextBox_Location.Text.Length - vbInStr(1, TextBox_Location.Text, ","))

        End If
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_Exit.Click
        Me.Close()
    End Sub

    Private Sub Button_CheckGoogle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_CheckGoogle.Click
        Try

            If TextBox_Location.Text <> "" Then
                ' The coordinate is passed as the start address of a maps directions URL, which
                ' Process.Start opens in the default browser.
                Process.Start("http://maps.google.ca/maps?f=d&source=s_d&saddr=" & TextBox_Location.Text)
            Else
                Dim sTmp As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#36")
                If sTmp = "" Then sTmp = "Vous devez indiquer une coordonnée!"
                MessageBox.Show(sTmp, My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, vbOKOnly, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_CheckGoogle_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, vbOKOnly, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox_Adresse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles TextBox_Adresse.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the address box runs the same lookup as the Find button.
            Button_Find.PerformClick()
        End If

    End Sub

End Class
