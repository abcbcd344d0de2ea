Imports System.Drawing.Imaging

''' <summary>Test pictures: JPEG files of a given size in a new folder.</summary>
Friend Module Pictures
    Public Function NewFolder() As String
        Dim sFolder As String = Path.Combine(Path.GetTempPath, "pgg-" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(sFolder)
        Return sFolder
    End Function

    Public Function MakeJpeg(ByVal sFolder As String, ByVal sName As String, ByVal iWidth As Integer, ByVal iHeight As Integer) As String
        Using oBitmap As New Bitmap(iWidth, iHeight)
            Using g As Graphics = Graphics.FromImage(oBitmap)
                g.Clear(Color.SteelBlue)
            End Using
            oBitmap.Save(sFolder & sName, ImageFormat.Jpeg)
        End Using
        Return sFolder & sName
    End Function

    ''' <summary>Adds a row of the main list's 8 columns, as Load images fills it.</summary>
    Public Sub AddRow(ByVal oList As ListView, ByVal sFolder As String, ByVal sName As String, ParamArray sCells() As String)
        Dim oItem As ListViewItem = oList.Items.Add(sName)
        For i As Integer = 1 To 6
            oItem.SubItems.Add(If(i <= sCells.Length, sCells(i - 1), ""))
        Next
        oItem.SubItems.Add(sFolder)
    End Sub
End Module
