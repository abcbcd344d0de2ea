' Reads and writes Windows INI files through the ANSI profile functions of kernel32, and every
' public method takes the file path as its first argument. The read methods fill a zeroed
' unmanaged buffer with the API, copy the returned length into a managed string, free the buffer
' and then split that string on null characters. The write and delete methods pass their strings
' straight to the API and convert its Integer result to a Boolean. A Nothing value makes the API
' delete a section or a key. No state is kept between calls, and any exception is turned into a
' fallback value (False, Nothing or ""). Option Compare Text makes the = string tests
' case-insensitive.
Option Compare Text

Imports System.Runtime.InteropServices
Imports System.IO ' pour gérer les fichiers


Public Class clsInifile

    ' fonction pour lire un SectionName
    ' ins. API declaration
    Private Declare Ansi Function GetPrivateProfileSection Lib "kernel32.dll" Alias "GetPrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpReturnedBuffer As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ' ins. API declaration
    Private Declare Ansi Function GetPrivateProfileSectionNames Lib "kernel32.dll" Alias "GetPrivateProfileSectionNamesA" (ByVal lpszReturnBuffer As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ' fonction pour lire un KeyName -----------------------------------------------------------------
    ' ins. API declaration
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedBuffer As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer


    ' fonction pour écrire un SectionName ------------------------------------------
    Private Declare Ansi Function WritePrivateProfileSection Lib "kernel32.dll" Alias "WritePrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    'fonction pour écrire un KeyName ------------------------------------------------
    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer


    'Tester l'existence de la section dans le fichier Ini
    Public Function ExisteSection(ByVal sFileName As String, ByVal sSectionName As String) As Boolean
        Dim nLen As Integer
        Dim pReturnedString As IntPtr
        Try
            ' StringToHGlobalAnsi on 1024 nulls yields a zero-filled unmanaged block of at least
            ' 1024 bytes, matching the size passed to the API.
            pReturnedString = Marshal.StringToHGlobalAnsi(New String(Chr(0), 1024))
            ' The API returns the count of characters copied, without the final terminator, so a
            ' section with no keys gives 0 and is reported as absent, just like a missing section
            ' or file.
            nLen = GetPrivateProfileSection(sSectionName, pReturnedString, 1024, sFileName)
            ' Only the count is needed, so the buffer is released before the test.
            Marshal.FreeHGlobal(pReturnedString)
            If nLen > 0 Then
                ExisteSection = True
            Else
                ExisteSection = False
            End If
        Catch ex As Exception
            ExisteSection = False
        End Try
    End Function

    ' Lire les noms de toutes les sections du fichier Ini
    Public Function GetAllSections(ByVal sFileName As String) As ArrayList
        Dim nSize As Integer
        Dim pReturnedString As IntPtr
        Dim strSection As String
        Dim strAllSections As String
        Dim lstSections As ArrayList
        Dim i As Integer

        Try
            pReturnedString = Marshal.StringToHGlobalAnsi(New String(Chr(0), 1024))
            ' Section names come back as consecutive null-terminated strings followed by one extra
            ' null, and nSize counts every character except that last null.
            nSize = GetPrivateProfileSectionNames(pReturnedString, 1024, sFileName)

            ' Convert the returned pointer to a string.  
            strSection = ""

            ' Copying exactly nSize characters keeps the embedded nulls, which a length-less
            ' PtrToStringAnsi would stop at.
            strAllSections = Marshal.PtrToStringAnsi(pReturnedString, nSize)
            lstSections = New ArrayList

            ' strAllSections is a managed copy, so the unmanaged buffer is no longer needed.
            Marshal.FreeHGlobal(pReturnedString)

            ' Each null closes one name. Example: the buffer "a\0bc\0\0" gives nSize 5, so i runs
            ' from 0 to 4, adding "a" at i=1 and "bc" at i=4.
            For i = 0 To nSize - 1
                If strAllSections.Chars(i) = Chr(0) Then
                    lstSections.Add(strSection)
                    strSection = ""
                Else : strSection = strSection & CType(strAllSections.Chars(i), String)
                End If
            Next
            GetAllSections = lstSections
            lstSections = Nothing
        Catch ex As Exception
            ' A missing file or section gives an empty list, while Nothing comes only from an
            ' exception.
            GetAllSections = Nothing
        End Try
    End Function

    ' Lire les noms de toutes les clés d'une section du fichier Ini
    Public Function GetSectionAllKeyName(ByVal sFileName As String, ByVal sSectionName As String) As ArrayList

        Dim nSize As Integer
        Dim pReturnedString As IntPtr
        Dim strKeyName As String
        Dim strAllKeyNames As String
        Dim lstKeyNames As ArrayList
        Dim i As Integer

        Try

            strKeyName = ""
            pReturnedString = Marshal.StringToHGlobalAnsi(New String(Chr(0), 1024))
            ' The section arrives as null-terminated "key=value" entries, and the key names are
            ' parsed out of them below.
            nSize = GetPrivateProfileSection(sSectionName, pReturnedString, 1024, sFileName)

            ' Convert the returned pointer to a string.  
            strAllKeyNames = Marshal.PtrToStringAnsi(pReturnedString, nSize)
            lstKeyNames = New ArrayList

            Marshal.FreeHGlobal(pReturnedString)

            For i = 0 To nSize - 1
                If strAllKeyNames.Chars(i) = Chr(0) Then
                    ' Keeps the text before the first "=": "port=80" gives "port". An entry
                    ' without "=" makes IndexOf return -1, Substring throws, and the whole call
                    ' returns Nothing.
                    strKeyName = strKeyName.Substring(0, strKeyName.IndexOf("="))
                    lstKeyNames.Add(strKeyName)
                    strKeyName = ""
                Else : strKeyName = strKeyName & CType(strAllKeyNames.Chars(i), String)
                End If
            Next
            GetSectionAllKeyName = lstKeyNames
            lstKeyNames = Nothing
        Catch ex As Exception
            GetSectionAllKeyName = Nothing
        End Try
    End Function

    'lire dans une section déjà définie, la valeur de la clé dont nous avons besoin.
    Public Function GetKeyName(ByVal sFileName As String, ByVal sSectionName As String, ByVal sKeyName As String) As String
        Dim nSize As Integer
        Dim pReturnedString As IntPtr
        Dim strKeyValue As String

        Try
            ' A missing file returns "" without calling the API.
            If System.IO.File.Exists(sFileName) Then
                pReturnedString = Marshal.StringToHGlobalAnsi(New String(Chr(0), 1024))
                ' The default "" means a missing key or section also yields "". The size passed is
                ' 255 although the buffer holds 1024, so a value is cut to at most 254 characters.
                nSize = GetPrivateProfileString(sSectionName, sKeyName, "", pReturnedString, 255, sFileName)

                ' Convert the returned pointer to a string.  
                strKeyValue = Marshal.PtrToStringAnsi(pReturnedString, nSize)

                Marshal.FreeHGlobal(pReturnedString)
                GetKeyName = strKeyValue
            Else : GetKeyName = ""
            End If
        Catch ex As Exception
            GetKeyName = ""
        End Try
    End Function

    ' écriture  une section (attention il n'y a rien avant cette section)
    Public Function SetSection(ByVal sFileName As String, ByVal sSectionName As String, ByVal sValue As String) As Boolean
        Try
            ' The Integer result is converted implicitly: nonzero becomes True and 0 becomes
            ' False. sValue replaces the whole content of the section and is read as
            ' null-separated "key=value" entries.
            Return (WritePrivateProfileSection(sSectionName, sValue, sFileName))
        Catch ex As Exception
            Return (False)
        End Try
    End Function

    ' écriture une paire KeyName + Value
    Public Function SetKeyName(ByVal sFileName As String, ByVal sSectionName As String, ByVal sKeyName As String, ByVal sValue As String) As Boolean
        Try
            ' Creates the section and the key when they are absent, otherwise overwrites the
            ' value; a nonzero API result becomes True.
            Return (WritePrivateProfileString(sSectionName, sKeyName, sValue, sFileName))
        Catch ex As Exception
            Return (False)
        End Try
    End Function
    'supprimer une section
    Public Function DelSection(ByVal sFileName As String, ByVal sSectionName As String) As Boolean
        Dim strNull As String
        Try
            strNull = Nothing
            ' Passing Nothing as the section content makes the API remove the section together
            ' with all its keys.
            Return (WritePrivateProfileSection(sSectionName, strNull, sFileName))
        Catch ex As Exception
            Return (False)
        End Try
    End Function

    'supprimer une clé
    Public Function DelKeyName(ByVal sFileName As String, ByVal sSectionName As String, ByVal sKeyName As String) As Boolean
        Dim strNull As String
        Try
            strNull = Nothing
            ' Nothing as the value makes the API delete only this key and leave the rest of the
            ' section.
            Return (WritePrivateProfileString(sSectionName, sKeyName, strNull, sFileName))
        Catch ex As Exception
            Return (False)
        End Try
    End Function

End Class
