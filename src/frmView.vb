Option Compare Text
Imports System.IO

''' <summary>
''' Non-modal picture viewer, reused through its default instance. The picture box scales the
''' picture to fit the window (Zoom).
''' </summary>
Public Class frmView

    Public Sub ShowImage(ByVal sImagePath As String, Optional ByVal oImage As Image = Nothing)
        Try
            ' A picture given by the caller is shown instead of the file. The file is read into
            ' memory, so it is not kept open: the gallery run renames the folders that hold the
            ' listed pictures.
            If oImage Is Nothing Then oImage = New Bitmap(New MemoryStream(File.ReadAllBytes(sImagePath)))
            PictureBox_Photo.Image = oImage
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ShowImage)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
