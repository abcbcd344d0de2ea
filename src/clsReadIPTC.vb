' Finds APP13 segments in a JPEG file and copies the IPTC tags they hold into the shared
' V_MetaData array under group "IPTC". clsMetaIPTC.ReadIPTC walks the segment headers and records
' each marker's position. It then passes each APP13 position to its clsReadIPTC instance.
' GetIPTCTag reopens the file there, finds the 0x0404 resource and reads one clsReadIPTCTag per
' dataset until the resource size is used up. Both methods show errors in a message box.
Option Compare Text
Option Explicit On
Imports Microsoft.VisualBasic.FileSystem

Friend Class clsMetaIPTC
    Dim v_Markers() As sMakers
    ''' <summary>
    ''' One accepted segment header: Marker is its two bytes read low byte first, Length is the
    ''' segment length plus the marker, and lpData is the 1-based file position of the marker.
    ''' </summary>
    Private Structure sMakers
        Dim Marker As Integer
        Dim Length As Integer
        Dim lpData As Integer
    End Structure
    ''' <summary>
    ''' Set when the scan stops: the position of the byte pair that failed the marker test, and the
    ''' file length past the scan offset at that point.
    ''' </summary>
    Dim m_lpData As Integer = 0
    Dim m_Length As Integer = 0
    Private m_IPTC As New clsReadIPTC()
    ReadOnly Property IPTC() As clsReadIPTC
        Get
            Return Me.m_IPTC
        End Get
    End Property

    Sub ReadIPTC(ByVal sFichier As String)

        Dim Buffer(1) As Byte
        Dim iLoc As Integer
        Dim iFichier As Integer
        Dim iEnd As Integer
        Try

            ReDim v_Markers(0)
            Me.m_IPTC.Tags.Clear()

            ' iLoc is the 0-based offset past the two start bytes and grows by each segment's full
            ' size; the scan stops two bytes before end of file.
            iEnd = CInt(FileLen(sFichier) - 2)
            iLoc = 2
            iFichier = FreeFile()
            FileOpen(iFichier, sFichier, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
            FileGet(iFichier, Buffer)

            If Buffer(0) = 255 And Buffer(1) = 216 Then
                Dim index As Integer = 0
                While iLoc <= iEnd
                    FileGet(iFichier, Buffer)
                    Dim Marker As Integer
                    Dim length As Integer
                    ' The bytes are combined low byte first, so FF E1 becomes &HE1FF. The test
                    ' accepts a first byte of FF followed by any byte other than 00, FF, D8
                    ' (55551) or D9 (55807).
                    Marker = Buffer(0) + Buffer(1) * 256
                    If Not Marker = 55551 And Not Marker = 55807 And _
                       (Marker And 255) = 255 And Not (Marker And &HFF00) = &HFF00 And _
                       Not (Marker And &HFF00) = &H0 Then

                        ReDim Preserve v_Markers(index)
                        index += 1
                        v_Markers(v_Markers.GetUpperBound(0)).Marker = Marker
                        FileGet(iFichier, Buffer)
                        ' The length is big-endian and counts its own two bytes but not the
                        ' marker. Example: a marker at position 3 with length bytes 00 1E (30)
                        ' leaves Seek at 7, so lpData is 3, the seek moves to 35 and iLoc grows by
                        ' 32.
                        length = Buffer(1) + Buffer(0) * 256
                        v_Markers(v_Markers.GetUpperBound(0)).Length = length + 2
                        v_Markers(v_Markers.GetUpperBound(0)).lpData = CInt(Seek(iFichier) - 4)
                        Seek(iFichier, Seek(iFichier) + length - 2)
                        iLoc += length + 2
                    Else
                        Me.m_lpData = CInt(Seek(iFichier) - 2)
                        Me.m_Length = CInt(LOF(iFichier) - iLoc)
                        Exit While
                    End If
                End While
            End If
            FileClose(iFichier)

            For i As Integer = 0 To v_Markers.GetUpperBound(0)
                ' &HEDFF is FF ED read low byte first. GetIPTCTag clears Tags on every call, so
                ' after this loop Tags hold only what the last such segment produced.
                If v_Markers(i).Marker = &HEDFF Then
                    m_IPTC.GetIPTCTag(sFichier, v_Markers(i).lpData)
                End If
            Next
            If m_IPTC.Tags.Count > 0 Then
                For i As Integer = 0 To m_IPTC.Tags.Count - 1
                    Dim Name As String = ""
                    Dim sTagValue As String = m_IPTC.Tags(i).GetTagNameIPTC(Name)
                    Dim DataSetNum As Integer = CInt(m_IPTC.Tags(i).DataSetNumber)
                    If sTagValue <> "" Then
                        ' Slot 0 of V_MetaData is filled first, while its TagName is Nothing;
                        ' after that each kept tag extends the array by one and fills the new last
                        ' slot.
                        If V_MetaData(0).TagName IsNot Nothing Then
                            ReDim Preserve V_MetaData(V_MetaData.GetUpperBound(0) + 1)
                        End If
                        V_MetaData(V_MetaData.GetUpperBound(0)).TagValue = sTagValue.Replace(vbNullChar, "")
                        V_MetaData(V_MetaData.GetUpperBound(0)).TagID = DataSetNum
                        V_MetaData(V_MetaData.GetUpperBound(0)).TagName = Name
                        V_MetaData(V_MetaData.GetUpperBound(0)).TagGroup = "IPTC"
                    End If
                Next
            End If

        Catch ex As Exception
            FileClose(iFichier)
            MessageBox.Show(ex.Message & Environment.NewLine & " (clsIPTC)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub
End Class


''''''''''''''''''''''''''''''''''''''''''
'clase per retornar tot lo referent a la informacio IPTC
''''''''''''''''''''''''''''''''''''''''''
Friend Class clsReadIPTC
    Inherits clsEndianRW
    Private m_Tags As New System.Collections.ArrayList()
    Private m_Name As String = ""
    Private m_Size As Integer = 0

    Property Tags() As System.Collections.ArrayList
        Get
            Return Me.m_Tags
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            Me.m_Tags = Value
        End Set
    End Property
    ''' <summary>
    ''' ilpData is the 1-based marker position that ReadIPTC records; m_Name and Tags are reset on
    ''' each call.
    ''' </summary>
    Public Sub GetIPTCTag(ByRef sFichier As String, ByVal ilpData As Integer)

        Dim iFichier As Short
        Try
            m_Name = ""
            Me.m_Tags.Clear()

            Dim byte1 As Byte

            iFichier = CShort(FreeFile())
            FileOpen(iFichier, sFichier, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
            Seek(iFichier, ilpData)
            Dim ident As Short
            Dim field As Integer
            ' FileGet reads low byte first, so marker bytes FF ED give &HEDFF, which is -4609 as a
            ' Short; any other start leaves Tags empty.
            FileGet(iFichier, ident)

            If ident = -4609 Then
                Dim Length As Short
                Length = ReadShort(iFichier, clsEndianRW.AlignT.motorola)
                FileGet(iFichier, field)

                ' &H4D494238 read low byte first is the byte run 56, 66, 73, 77 that is matched
                ' below. When the four bytes after the length differ, they are reread as a
                ' zero-terminated name.
                If field <> &H4D494238 Then
                    Seek(iFichier, Seek(iFichier) - 4)

                    Do
                        FileGet(iFichier, byte1)
                        If byte1 <> 0 Then
                            m_Name &= Chr(byte1)
                        End If

                    Loop While byte1 <> 0
                End If

                FileGet(iFichier, field)

                ' A Short resource id follows the signature. If it isn't &H404, bytes are scanned
                ' one at a time for the next 56, 66, 73, 77 run, and the id after that run is
                ' read, until an id of &H404 turns up.
                If field = &H4D494238 Then
                    FileGet(iFichier, ident)
                    If ident <> &H404 Then
                        Do
                            FileGet(iFichier, byte1)
                            If byte1 = 56 Then
                                FileGet(iFichier, byte1)
                                If byte1 = 66 Then
                                    FileGet(iFichier, byte1)
                                    If byte1 = 73 Then
                                        FileGet(iFichier, byte1)
                                        If byte1 = 77 Then
                                            FileGet(iFichier, ident)   'id
                                        End If
                                    Else
                                        ' Stepping back 2 here resumes the scan at the 66, and
                                        ' stepping back 1 below retests the byte that followed a
                                        ' 56.
                                        Seek(iFichier, Seek(iFichier) - 2)
                                    End If
                                Else
                                    Seek(iFichier, Seek(iFichier) - 1)
                                End If

                            End If
                        Loop While (ident <> &H404)
                    End If
                End If

                ' ident is still -4609 here when the signature test failed, and no datasets are
                ' read then.
                If ident = &H404 Then
                    FileGet(iFichier, byte1)
                    ' The name and its length byte are padded to an even size, then the two high
                    ' bytes of the size are skipped. For example, a length of 5 skips 7 bytes, a
                    ' length of 4 skips 7, and 0 skips 3.
                    If byte1 > 0 Then
                        Seek(iFichier, Seek(iFichier) + byte1 + 3 - (byte1 Mod 2))
                    Else
                        Seek(iFichier, Seek(iFichier) + 3)
                    End If
                    ' This size is a big-endian Short, read as unsigned so that values of 32768 or
                    ' more stay positive.
                    m_Size = ReadShort(iFichier, clsEndianRW.AlignT.motorola) And &HFFFF
                    Dim _DataSize As Integer = 0
                    ' The loop ends only once _DataSize, passed to ReadTag with the open file,
                    ' reaches m_Size; tags are added in file order.
                    While _DataSize < m_Size
                        Dim IPTC_TagValue As New clsReadIPTCTag()
                        IPTC_TagValue.ReadTag(iFichier, _DataSize)
                        m_Tags.Add(IPTC_TagValue)
                    End While

                End If
            End If
            FileClose(iFichier)
        Catch ex As Exception
            FileClose(iFichier)
            MessageBox.Show(ex.Message & Environment.NewLine & " (CIPTC)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub


End Class
