Option Compare Text
Imports System.IO

''' <summary>
''' Non-modal picture viewer, reused through its default instance. The picture box scales the
''' picture to fit the window (Zoom).
''' </summary>
Public Class frmView

    Public Sub ShowImage(ByVal sImagePath As String)
        Try
            ' The file is read into memory, so it is not kept open: the gallery run renames the
            ' folders that hold the listed pictures.
            PictureBox_Photo.Image = New Bitmap(New MemoryStream(File.ReadAllBytes(sImagePath)))
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ShowImage)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
