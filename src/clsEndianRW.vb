' Reads a byte, a 16-bit or a 32-bit integer from a file opened by number with the VisualBasic
' file functions, which read multi-byte values low byte first. For the motorola alignment the
' value's bytes are reversed, so the file's first byte becomes the most significant. Any read
' error is shown in a message box, and the function then returns 0.
Option Compare Text
Option Explicit On
Option Strict On
Imports Microsoft.VisualBasic.FileSystem

Public Class clsEndianRW
    Public Enum AlignT
        motorola = 0
        intel = 1
    End Enum

    Function ReadByte(ByVal iFichier As Integer) As Byte
        Dim Code As Byte = 0
        Try
            FileGet(iFichier, Code)
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (clsEndianRW)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try

        Return Code
    End Function

    Function ReadShort(ByVal iFichier As Integer, ByVal iAlign As AlignT) As Short
        Dim Code As Short = 0

        Try
            FileGet(iFichier, Code)

            If iAlign = AlignT.intel Then Return Code

            ' Example: file bytes 01 02 give 513 as read, and reversing them gives 258, their
            ' value in big-endian order.
            Dim Data As Byte() = BitConverter.GetBytes(Code)
            Array.Reverse(Data)

            Return BitConverter.ToInt16(Data, 0)

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (clsEndianRW)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try

    End Function

    Function ReadInteger(ByVal iFichier As Integer, ByVal Align As AlignT) As Integer
        Dim Code As Integer = 0

        Try
            FileGet(iFichier, Code)

            If Align = AlignT.intel Then Return Code

            ' The same reversal over four bytes: file bytes 00 00 01 00 give 65536 as read and 256
            ' once reversed.
            Dim Data As Byte() = BitConverter.GetBytes(Code)
            Array.Reverse(Data)

            Return BitConverter.ToInt32(Data, 0)

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (clsEndianRW)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try

    End Function
End Class
