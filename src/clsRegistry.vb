' Reads, writes, tests, deletes and lists Windows registry keys and values beneath a
' caller-supplied root key, turning every failure into a plain result (empty string, False or
' Nothing) instead of an exception. Every public operation opens its subkey through the private
' OpenSubKey, which uses the managed RegistryKey API for ordinary paths. A path with a leading
' backslash instead goes to native RegOpenKeyEx in the 64-bit view, and the native handle is
' turned back into a RegistryKey by reflection. Each opened subkey is flushed and closed in a
' Finally block, so no method hands out an open key except the public OpenSubKey. Option Compare
' Text makes all string comparisons here case-insensitive.
Option Compare Text

Imports Microsoft.Win32, System.Reflection
Imports System.ComponentModel
Imports System.Runtime.InteropServices

''' <summary>
''' Wraps up VB registry interaction
''' </summary>
Public Class clsRegistry

    ''' <summary>
    ''' Registry view flags OR-ed into the access mask passed to RegOpenKeyEx; None leaves the
    ''' process's default view.
    ''' </summary>
    Enum RegWow64Options
        None = 0
        KEY_WOW64_64KEY = &H100
        KEY_WOW64_32KEY = &H200
    End Enum

    ''' <summary>
    ''' Access masks for RegOpenKeyEx; these are the standard Windows KEY_READ and KEY_WRITE values.
    ''' </summary>
    Private Enum RegistryRights
        ReadKey = &H20019
        WriteKey = &H20006
    End Enum

    ''' <summary>
    ''' Returns the value as text, or an empty string when the subkey or value is missing, the
    ''' subkey is empty, or the value can't be read.
    ''' </summary>
    Public Function ReadRegistryKeyValue(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, _
            ByVal sKeyName As String) As String
        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, False)

            If oRegistrySubKey Is Nothing Then
                Throw New Exception("The Registry SubKey provided doesnt exist!")
            End If

            ' "@" names the key's default (unnamed) value, which the registry API addresses by an
            ' empty name.
            If sKeyName = "@" Then
                sKeyName = ""
            End If

            ' A missing value comes back as Nothing, so the GetType call below throws and the
            ' Catch returns "".
            Dim oRegistryKeyValue As Object = oRegistrySubKey.GetValue(sKeyName)
            Dim sDataTypeName As String = oRegistryKeyValue.GetType().ToString()
            ReadRegistryKeyValue = ""

            ' Binary data becomes comma-separated two-digit hex, e.g. bytes {1, 171} give "01,ab";
            ' any other array is treated as a string array (multi-string), and a cast failure
            ' lands in the Catch.
            If oRegistryKeyValue.GetType().IsArray = True Then
                If oRegistryKeyValue.GetType().ToString().ToLower() = "system.byte[]" Then
                    Dim vBuffer As Byte() = DirectCast(oRegistryKeyValue, Byte())
                    For i As Integer = 0 To vBuffer.Length - 1
                        ' The separator is only added once text exists, so empty leading strings
                        ' add no comma: {"", "a"} gives "a".
                        If ReadRegistryKeyValue <> "" Then
                            ReadRegistryKeyValue &= ","
                        End If
                        Dim sTemp As String = Convert.ToString(vBuffer(i), 16)
                        If sTemp.Length = 1 Then
                            sTemp = "0" & sTemp
                        End If
                        ReadRegistryKeyValue &= sTemp
                    Next
                Else
                    Dim vBuffer As String() = DirectCast(oRegistryKeyValue, String())
                    For i As Integer = 0 To vBuffer.Length - 1
                        If ReadRegistryKeyValue <> "" Then
                            ReadRegistryKeyValue += ","
                        End If

                        ReadRegistryKeyValue &= vBuffer(i)
                    Next
                End If
            Else
                ' Scalar values (strings, DWORD and QWORD numbers) use their default ToString
                ' form.
                ReadRegistryKeyValue = oRegistryKeyValue.ToString()
            End If

        Catch ex As Exception
            ReadRegistryKeyValue = ""
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Returns the raw array stored under the value, or Nothing when the subkey or value is missing
    ''' or the value isn't an array; unlike ReadRegistryKeyValue, "@" is passed through as a literal
    ''' name.
    ''' </summary>
    Public Function ReadRegistryKeyValueMultiSz(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, _
            ByVal sKeyName As String) As Array
        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, False)

            If oRegistrySubKey Is Nothing Then
                Throw New Exception("The Registry SubKey provided doesnt exist!")
            End If

            ' DirectCast of a missing (Nothing) value yields Nothing; a non-array value throws and
            ' the Catch returns Nothing.
            Return DirectCast(oRegistrySubKey.GetValue(sKeyName), Array)
        Catch ex As Exception
            Return Nothing
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try

    End Function


    ''' <summary>
    ''' Returns True once the value is stored; the subkey is created when the managed open finds
    ''' nothing.
    ''' </summary>
    Public Function WriteRegistryKeyValue(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, _
            ByVal sKeyName As String, _
            ByVal oKeyValue As Object, _
            ByVal RegType As RegistryValueKind) As Boolean

        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            ' For a backslash-prefixed path the native open throws when the key is missing, so the
            ' Catch returns False and no subkey is created.
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, True)

            If oRegistrySubKey Is Nothing Then
                oRegistrySubKey = ClassKey.CreateSubKey(sSubKey, RegistryKeyPermissionCheck.[Default])
            End If

            ' RegType must match oKeyValue's .NET type (e.g. DWord with an Integer), otherwise
            ' SetValue throws and the method returns False.
            oRegistrySubKey.SetValue(sKeyName, oKeyValue, RegType)
            Return True
        Catch ex As Exception
            Return False
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Creates or opens the subkey and closes it at once; the caller's ClassKey is also flushed and
    ''' closed in Finally, so it can't be used afterward.
    ''' </summary>
    Public Function CreateRegistrySubKey(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, ByVal KeyPermissions As RegistryKeyPermissionCheck) As Boolean

        Try
            ClassKey.CreateSubKey(sSubKey, KeyPermissions).Close()
            Return True
        Catch ex As Exception
            Return False
        Finally
            If ClassKey IsNot Nothing Then
                ClassKey.Flush()
            End If

            If ClassKey IsNot Nothing Then
                ClassKey.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' True only when the subkey opens for reading; an empty path or a failed native open gives
    ''' False.
    ''' </summary>
    Public Function ValidRegistrySubKey(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String) As Boolean

        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, False)

            If oRegistrySubKey Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' True only when the subkey exists and holds a value named sKeyName; "@" isn't mapped to the
    ''' default value here.
    ''' </summary>
    Public Function ValidRegistryKeyName(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, ByVal sKeyName As String) As Boolean
        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, False)

            If oRegistrySubKey Is Nothing Then
                Return False
            End If

            Dim oRegistryKeyValue As Object = oRegistrySubKey.GetValue(sKeyName)

            If oRegistryKeyValue Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Deletes one value; DeleteValue with True throws for a missing value, so that case returns
    ''' False.
    ''' </summary>
    Public Function DeleteSubKeyValue(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, _
            ByVal sKeyName As String) As Boolean
        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, True)

            If oRegistrySubKey IsNot Nothing Then
                ' Requires a writable open, which the True passed to OpenSubKey above gives.
                oRegistrySubKey.DeleteValue(sKeyName, True)
                Return True
            Else
                Throw New Exception("The SubKey provided doesnt exist! Please check your entry and try again")
            End If
        Catch ex As Exception
            Return False
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Deletes the child key sKey under sSubKey; DeleteSubKey throws if sKey is missing or still
    ''' has subkeys, which returns False.
    ''' </summary>
    Public Function DeleteRegistrySubKey(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, _
            ByVal sKey As String) As Boolean
        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, True)

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.DeleteSubKey(sKey, True)
                Return True
            Else
                Throw New Exception( _
                    "The SubKey provided doesn't exist. Please check your entry and try again.")
            End If
        Catch ex As Exception
            Return False
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Returns the names of the direct child keys: an empty list when there are none, Nothing when
    ''' the subkey can't be opened.
    ''' </summary>
    Public Function EnumRegistrySubName(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String) As ArrayList
        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, False)
            Dim sc As String
            EnumRegistrySubName = New ArrayList()

            If oRegistrySubKey IsNot Nothing Then
                For Each Name As String In oRegistrySubKey.GetSubKeyNames()
                    sc = Name
                    EnumRegistrySubName.Add(sc)
                Next

                Return EnumRegistrySubName
            Else
                Throw New Exception( _
                    "The SubKey provided doesn't exist. Please check your entry and try again.")
            End If
        Catch ex As Exception
            Return Nothing
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns the value names of the subkey, with the same empty-list versus Nothing split as
    ''' EnumRegistrySubName; a default value shows up as an empty name.
    ''' </summary>
    Public Function EnumRegistryKeyName(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String) As ArrayList
        Dim oRegistrySubKey As RegistryKey = Nothing

        Try
            oRegistrySubKey = Me.OpenSubKey(ClassKey, sSubKey, False)

            Dim sc As String
            EnumRegistryKeyName = New ArrayList()

            If oRegistrySubKey IsNot Nothing Then
                For Each Name As String In oRegistrySubKey.GetValueNames()
                    sc = Name
                    EnumRegistryKeyName.Add(sc)
                Next

                Return EnumRegistryKeyName
            Else
                Throw New Exception( _
                    "The SubKey provided doesn't exist. Please check your entry and try again.")
            End If
        Catch ex As Exception
            Return Nothing
        Finally
            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Flush()
            End If

            If oRegistrySubKey IsNot Nothing Then
                oRegistrySubKey.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Central open used by every public method: an empty path returns Nothing, which callers treat
    ''' as a missing key.
    ''' </summary>
    Private Function OpenSubKey(ByVal ClassKey As RegistryKey, _
            ByVal sSubKey As String, _
            ByVal bRitable As Boolean) As RegistryKey
        Dim oSubKey As RegistryKey = Nothing
        Try
            If sSubKey <> "" Then
                ' A leading backslash selects the 64-bit registry view through RegOpenKeyEx; the
                ' backslash is removed first because the native call expects a path relative to
                ' ClassKey.
                If sSubKey.Substring(0, 1) = "\" Then
                    sSubKey = sSubKey.Substring(1, sSubKey.Length - 1)
                    oSubKey = OpenSubKey(ClassKey, sSubKey, bRitable, clsRegistry.RegWow64Options.KEY_WOW64_64KEY)
                Else
                    ' The managed call returns Nothing for a missing key, whereas the native
                    ' branch throws.
                    oSubKey = ClassKey.OpenSubKey(sSubKey, bRitable)
                End If
            End If
        Catch ex As Exception
            ' The rethrown exception keeps only the message and the original inner exception, e.g.
            ' the Win32Exception from the native branch.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

        Return oSubKey
    End Function

    ''' <summary>
    ''' Opens a subkey natively with explicit view flags; e.g. a read with KEY_WOW64_64KEY passes
    ''' &amp;H20019 Or &amp;H100 = &amp;H20119 as the access mask.
    ''' </summary>
    Public Function OpenSubKey(ByVal ParentKey As RegistryKey, ByVal SubKeyName As String, ByVal Writeable As Boolean, ByVal Options As RegWow64Options) As Microsoft.Win32.RegistryKey
        Dim result As Int32
        Dim samDesired As Int32

        Dim phkResult As IntPtr

        Try
            ' GetRegistryKeyHandle yields IntPtr.Zero when reflection fails, which is reported
            ' here as an unopened parent.
            If ParentKey Is Nothing OrElse GetRegistryKeyHandle(ParentKey).Equals(IntPtr.Zero) Then
                Throw New Exception("OpenSubKey: Parent key is not open")
            End If

            samDesired = RegistryRights.ReadKey
            If Writeable Then samDesired = RegistryRights.WriteKey
            result = RegOpenKeyEx(GetRegistryKeyHandle(ParentKey), SubKeyName, 0, samDesired Or Options, phkResult)
            ' RegOpenKeyEx returns zero on success or a Win32 error code, which Win32Exception
            ' turns into a readable message.
            If Not result = 0 Then
                Dim exWin32 As Win32Exception = New Win32Exception(result)
                Throw New Exception("OpenSubKey: Exception encountered opening key", exWin32)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
        ' The handle is wrapped with ownsHandle True, so closing the returned key releases the
        ' native handle.
        Return PointerToRegistryKey(phkResult, Writeable, True)
    End Function

    ''' <summary>
    ''' CharSet.Auto binds the Unicode RegOpenKeyExW on Windows NT systems; phkResult receives the
    ''' opened key handle.
    ''' </summary>
    <DllImport("advapi32.dll", EntryPoint:="RegOpenKeyEx", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function RegOpenKeyEx(ByVal hKey As IntPtr, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpSubKey As String, ByVal ulOptions As Int32, ByVal samDesired As Int32, ByRef phkResult As IntPtr) As Int32
    End Function

    ''' <summary>
    ''' Pulls the native handle out of a RegistryKey by reading its private "hkey" field by
    ''' reflection, so it depends on that field existing in the running framework.
    ''' </summary>
    Private Function GetRegistryKeyHandle(ByVal RegisteryKey As RegistryKey) As IntPtr
        ' With On Error Resume Next, any reflection failure skips ahead and the function returns
        ' its default, IntPtr.Zero.
        On Error Resume Next
        'Retrieve the type of the registry key object. 
        Dim regType As Type = System.Type.GetType("Microsoft.Win32.RegistryKey")
        ' Retrieve the field info for the "hkey" SafeREgistryHandle data 
        ' member. This field is private. 
        Dim info As System.Reflection.FieldInfo = regType.GetField("hkey", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Retrieve the SafeRegistryHandle to the registry key.
        Dim handle As System.Runtime.InteropServices.SafeHandle = CType(info.GetValue(RegisteryKey), System.Runtime.InteropServices.SafeHandle)
        ' Return the dangerous handle.
        Return handle.DangerousGetHandle()
    End Function

    ''' <summary>
    ''' Wraps a native key handle in a RegistryKey through the private SafeRegistryHandle(IntPtr,
    ''' Boolean) and RegistryKey(SafeRegistryHandle, Boolean) constructors.
    ''' </summary>
    Private Function PointerToRegistryKey(ByVal hKey As IntPtr, ByVal writable As Boolean, _
            ByVal ownsHandle As Boolean) As Microsoft.Win32.RegistryKey
        ' If either constructor can't be found or invoked, execution resumes and the function
        ' returns Nothing, which callers read as an unopened key.
        On Error Resume Next

        'Create a SafeHandles.SafeRegistryHandle from this pointer - this is a private class 
        Dim privateConstructors As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim safeRegistryHandleType As Type = GetType(System.Runtime.InteropServices.SafeHandle).Assembly.GetType("Microsoft.Win32.SafeHandles.SafeRegistryHandle")
        Dim safeRegistryHandleConstructorTypes As Type() = New Type() {GetType(System.IntPtr), GetType(Boolean)}
        Dim safeRegistryHandleConstructor As ConstructorInfo = safeRegistryHandleType.GetConstructor(privateConstructors, Nothing, safeRegistryHandleConstructorTypes, Nothing)
        ' ownsHandle decides whether disposing the SafeRegistryHandle closes the native handle.
        Dim safeHandle As Object = safeRegistryHandleConstructor.Invoke(New Object() {hKey, ownsHandle})

        'Create a new Registry key using the private constructor using the
        'handle we created above
        Dim registryKeyConstructorTypes As Type() = New Type() {safeRegistryHandleType, GetType(Boolean)}
        Dim registryKeyConstructor As ConstructorInfo = GetType(Microsoft.Win32.RegistryKey).GetConstructor(privateConstructors, Nothing, registryKeyConstructorTypes, Nothing)
        ' writable is stored in the new RegistryKey and decides whether its managed write methods
        ' are allowed.
        PointerToRegistryKey = CType(registryKeyConstructor.Invoke(New Object() {safeHandle, writable}), RegistryKey)
    End Function
End Class
