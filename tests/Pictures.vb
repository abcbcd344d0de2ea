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

''' <summary>What a user does in the main window: folders typed, pictures loaded.</summary>
Friend Module User
    ''' <summary>Types a folder as a user does, without its separator, and leaves the box.</summary>
    Public Sub TypeFolders(ByVal sSource As String, Optional ByVal sDest As String = Nothing)
        Forms.frmMain.TextBox_RepSource.Text = sSource.TrimEnd("/"c)
        UI.Handler(Forms.frmMain, "TextBox_RepSource_LostFocus")
        If sDest Is Nothing Then Exit Sub
        Forms.frmMain.TextBox_RepDest.Text = sDest.TrimEnd("/"c)
        UI.Handler(Forms.frmMain, "TextBox_RepDest_LostFocus")
    End Sub

    ''' <summary>A source folder of pictures of different sizes, one portrait, and the main list loaded from it.</summary>
    Public Function LoadPhotos() As String
        Dim sFolder As String = NewFolder()
        MakeJpeg(sFolder, "land.jpg", 1600, 1200)
        MakeJpeg(sFolder, "port.jpg", 600, 900)
        MakeJpeg(sFolder, "wide.jpg", 1000, 500)
        File.SetLastWriteTime(sFolder & "land.jpg", New Date(2020, 5, 6, 7, 8, 0))
        UI.Run(Sub()
                   Forms.frmMain.ListView_Image.Items.Clear()
                   TypeFolders(sFolder)
                   Forms.frmMain.Button_LoadImage.PerformClick()
               End Sub)
        Return sFolder
    End Function

    Public Function Cells(ByVal iRow As Integer) As String()
        Return UI.GetValue(Function() Forms.frmMain.ListView_Image.Items(iRow).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text).ToArray)
    End Function

    Public Function Names() As String()
        Return UI.GetValue(Function() Forms.frmMain.ListView_Image.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
    End Function
End Module
