' Keeps two width/height pairs of text boxes, a primary set and an FS set, locked to a 4:3 ratio.
' A size combo box either loads a fixed preset or, at index 3, lets the user type one side. A
' radio pair picks which side is typed: the handler for the other box computes its value, and the
' enabled states follow the choice. The form is hidden rather than closed, so it keeps its state
' between showings. Option Compare Text makes every string comparison here ignore case, including
' the language test in the help handler.
Option Compare Text
Public Class frmConfigGallery
    ''' <summary>
    ''' Cancelling the close and hiding the form keeps this instance and its entered values alive.
    ''' The Exit button does the same.
    ''' </summary>
    Private Sub frmConfigGallery_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub frmConfigGallery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language receives the form before the background is set. Its effect is not visible here.
        Language(Me)
        Me.BackgroundImage = BG_Image
    End Sub

    ''' <summary>
    ''' Each handler's errors go to a message box whose text names the handler. Its title joins
    ''' V_Error with the assembly name and version.
    ''' </summary>
    Public Sub TextBox_ImageSizeWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ImageSizeWidth.TextChanged
        ' Exits when GetHeight is checked, so a width written by the height handler does not feed
        ' back into the height. It also exits while the box is empty, so clearing it raises no
        ' error.
        If RadioButton_GetHeight.Checked = True Or TextBox_ImageSizeWidth.Text = "" Then
            Exit Sub
        End If
        Try
            ' The / operator divides as Double, and CInt then rounds to even. For example, 1000
            ' gives 3000/4 = 750, and 1002 gives 3006/4 = 751.5, which becomes 752. Non-numeric
            ' text or a width too large for Integer throws and is reported.
            TextBox_ImageSizeHeight.Text = CInt((CInt(TextBox_ImageSizeWidth.Text) * 3) / 4)
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (TextBox_ImageSizeWidth_TextChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub TextBox_ImageSizeHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ImageSizeHeight.TextChanged
        ' Mirror of the width guard: when GetWidth is checked, height changes made by the width
        ' handler are ignored.
        If RadioButton_GetWidth.Checked = True Or TextBox_ImageSizeHeight.Text = "" Then
            Exit Sub
        End If
        Try
            ' Example: 600 gives 2400/3 = 800. A height of 100 gives 133.33, which becomes 133.
            TextBox_ImageSizeWidth.Text = CInt((CInt(TextBox_ImageSizeHeight.Text) * 4) / 3)
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (TextBox_ImageSizeHeight_TextChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Both radio buttons raise this handler, so one switch can run it twice. Each run reads both
    ''' buttons' current states, and the later run decides the result.
    ''' </summary>
    Private Sub RadioButton_GetHeight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_GetWidth.CheckedChanged, RadioButton_GetHeight.CheckedChanged
        Try
            If RadioButton_GetHeight.Checked = True Then
                ' The detect-size check box is shown only while GetHeight is unchecked. The FS
                ' handler has no equivalent.
                CheckBox_DetectPictureSize.Visible = False
            Else
                CheckBox_DetectPictureSize.Visible = True
            End If

            ' Only index 3 allows typing. Any other index, including -1 with nothing selected,
            ' disables both boxes.
            If ComboBox_Size.SelectedIndex <> 3 Then
                TextBox_ImageSizeHeight.Enabled = False
                TextBox_ImageSizeWidth.Enabled = False
            ElseIf RadioButton_GetWidth.Checked = True Then
                TextBox_ImageSizeHeight.Enabled = False
                TextBox_ImageSizeWidth.Enabled = True
            Else
                TextBox_ImageSizeHeight.Enabled = True
                TextBox_ImageSizeWidth.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (RadioButton_GetHeight_CheckedChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ComboBox_Size_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Size.SelectedIndexChanged
        Try
            ' Each preset is exactly 4:3, so the handler that fires on either text change produces
            ' the same pair whatever radio state is current.
            If ComboBox_Size.SelectedIndex = 0 Then
                TextBox_ImageSizeWidth.Text = "640"
                TextBox_ImageSizeHeight.Text = "480"
                ' Here the text is set before the radio. If GetWidth was still checked, the width
                ' change recomputes the height as 480 before it is set again.
                RadioButton_GetHeight.Checked = True
                TextBox_ImageSizeWidth.Enabled = False
                TextBox_ImageSizeHeight.Enabled = False
            ElseIf ComboBox_Size.SelectedIndex = 1 Then
                ' With GetHeight checked first, the width handler skips the width change. Setting
                ' the height to 600 then recomputes the width as 600*4/3 = 800.
                RadioButton_GetHeight.Checked = True
                TextBox_ImageSizeWidth.Text = "800"
                TextBox_ImageSizeHeight.Text = "600"
                ' These explicit disables matter when GetHeight was already checked. In that case
                ' no CheckedChanged event fires to disable the boxes.
                TextBox_ImageSizeWidth.Enabled = False
                TextBox_ImageSizeHeight.Enabled = False
            ElseIf ComboBox_Size.SelectedIndex = 2 Then
                RadioButton_GetHeight.Checked = True
                TextBox_ImageSizeWidth.Text = "1024"
                TextBox_ImageSizeHeight.Text = "768"
                TextBox_ImageSizeWidth.Enabled = False
                TextBox_ImageSizeHeight.Enabled = False
            ElseIf ComboBox_Size.SelectedIndex = 3 Then
                ' Index 3 enables only the box named by the checked radio, as the radio handler
                ' does. A preset's values stay in the boxes as the starting point.
                If RadioButton_GetHeight.Checked = True Then
                    TextBox_ImageSizeHeight.Enabled = True
                    TextBox_ImageSizeWidth.Enabled = False
                Else
                    TextBox_ImageSizeWidth.Enabled = True
                    TextBox_ImageSizeHeight.Enabled = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_Size_SelectedIndexChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard and 4:3 rule as the primary width handler, applied to the FS boxes.
    ''' </summary>
    Public Sub TextBox_ImageSizeWidthFS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ImageSizeWidthFS.TextChanged
        If RadioButton_GetHeightFS.Checked = True Or TextBox_ImageSizeWidthFS.Text = "" Then
            Exit Sub
        End If
        Try
            ' Example: 1024*3/4 = 768.
            TextBox_ImageSizeHeightFS.Text = CInt((CInt(TextBox_ImageSizeWidthFS.Text) * 3) / 4)
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (TextBox_ImageSizeWidthFS_TextChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Ignored while GetWidthFS is checked, so the two FS handlers never drive each other in a
    ''' loop.
    ''' </summary>
    Public Sub TextBox_ImageSizeHeightFS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ImageSizeHeightFS.TextChanged
        If RadioButton_GetWidthFS.Checked = True Or TextBox_ImageSizeHeightFS.Text = "" Then
            Exit Sub
        End If
        Try
            TextBox_ImageSizeWidthFS.Text = CInt((CInt(TextBox_ImageSizeHeightFS.Text) * 4) / 3)
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (TextBox_ImageSizeHeightFS_TextChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the primary radio handler, this one changes no other control's visibility.
    ''' </summary>
    Private Sub RadioButton_GetHeightFS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_GetWidthFS.CheckedChanged, RadioButton_GetHeightFS.CheckedChanged
        Try
            If ComboBox_SizeFS.SelectedIndex <> 3 Then
                TextBox_ImageSizeHeightFS.Enabled = False
                TextBox_ImageSizeWidthFS.Enabled = False
            ElseIf RadioButton_GetWidthFS.Checked = True Then
                TextBox_ImageSizeHeightFS.Enabled = False
                TextBox_ImageSizeWidthFS.Enabled = True
            Else
                TextBox_ImageSizeHeightFS.Enabled = True
                TextBox_ImageSizeWidthFS.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (RadioButton_GetHeightFS_CheckedChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same preset table and ordering as ComboBox_Size_SelectedIndexChanged. Index 0 sets text
    ''' before the radio, and indices 1 and 2 set the radio first.
    ''' </summary>
    Private Sub ComboBox_SizeFS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SizeFS.SelectedIndexChanged
        Try
            If ComboBox_SizeFS.SelectedIndex = 0 Then
                TextBox_ImageSizeWidthFS.Text = "640"
                TextBox_ImageSizeHeightFS.Text = "480"
                RadioButton_GetHeightFS.Checked = True
                TextBox_ImageSizeWidthFS.Enabled = False
                TextBox_ImageSizeHeightFS.Enabled = False
            ElseIf ComboBox_SizeFS.SelectedIndex = 1 Then
                RadioButton_GetHeightFS.Checked = True
                TextBox_ImageSizeWidthFS.Text = "800"
                TextBox_ImageSizeHeightFS.Text = "600"
                TextBox_ImageSizeWidthFS.Enabled = False
                TextBox_ImageSizeHeightFS.Enabled = False
            ElseIf ComboBox_SizeFS.SelectedIndex = 2 Then
                ' With GetHeightFS already checked, the explicit disables below are what turn the
                ' boxes off.
                RadioButton_GetHeightFS.Checked = True
                TextBox_ImageSizeWidthFS.Text = "1024"
                TextBox_ImageSizeHeightFS.Text = "768"
                TextBox_ImageSizeWidthFS.Enabled = False
                TextBox_ImageSizeHeightFS.Enabled = False
            ElseIf ComboBox_SizeFS.SelectedIndex = 3 Then
                ' Custom size for the FS set: only the box matching the checked radio is editable.
                If RadioButton_GetHeightFS.Checked = True Then
                    TextBox_ImageSizeHeightFS.Enabled = True
                    TextBox_ImageSizeWidthFS.Enabled = False
                Else
                    TextBox_ImageSizeWidthFS.Enabled = True
                    TextBox_ImageSizeHeightFS.Enabled = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_SizeFS_SelectedIndexChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Visible = False
    End Sub

    Private Sub RadioButton_SetFullSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_SetFullSize.CheckedChanged

        ' Disabling a GroupBox also disables every control inside it, so the full-size dimension
        ' inputs cannot be edited unless this option is checked.
        If RadioButton_SetFullSize.Checked = True Then
            GroupBox_FullSizeDim.Enabled = True
        Else
            GroupBox_FullSizeDim.Enabled = False
        End If
    End Sub

    Private Sub CheckBox_AddFullSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_AddFullSize.CheckedChanged
        ' Same container rule: the whole full-size group follows this check box.
        If CheckBox_AddFullSize.Checked = True Then
            GroupBox_FullSize.Enabled = True
        Else
            GroupBox_FullSize.Enabled = False
        End If
    End Sub

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Try
            ' Any language value other than the two French spellings, with or without the cedilla,
            ' opens the first page. Under Option Compare Text, case is ignored.
            If V_Language <> "Francais" And V_Language <> "Français" Then

                ' Process.Start hands the address to the shell. A failure, such as no handler for
                ' the address, is caught and reported.
                System.Diagnostics.Process.Start("http://www.help-site.example/manual.htm")
            Else
                System.Diagnostics.Process.Start("http://www.help-site.example/manuel.htm")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Help_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
