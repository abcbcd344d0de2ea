Imports Microsoft.Win32
Imports PhotoGalleryGenerator

''' <summary>
''' Starts the program once, as a first start: no settings in the registry, the main window shown,
''' and the licence window accepted through its own controls ("don't show again", then accept).
''' </summary>
Public Class AppFixture
    Public Const RegKey As String = "SOFTWARE\Photo Gallery Generator"
    Public WarningShownFirst As Boolean
    Public WarningText As String
    Public WarningLanguages As New List(Of String)
    Public FirstBootAtWarning As String
    Public StartMessages As String()

    Public Sub New()
        ' The stand-ins of stubs/ are on PATH, as the README's start command puts them.
        Dim sStubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", sStubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' The test runner's domain has no trailing separator on its base folder, which the program's
        ' own start has (Mono only).
        Dim oSetup As AppDomainSetup = GetType(AppDomain).GetProperty("SetupInformationNoCopy", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(AppDomain.CurrentDomain)
        If Not oSetup.ApplicationBase.EndsWith("/") Then oSetup.ApplicationBase &= "/"
        Registry.CurrentUser.DeleteSubKeyTree(RegKey, False)
        UI.OnTick = Sub()
                        If Application.OpenForms.Cast(Of Form).Contains(Forms.frmWarning) AndAlso Forms.frmWarning.Visible Then
                            UI.OnTick = Nothing
                            WarningShownFirst = Not Forms.frmMain.Visible
                            FirstBootAtWarning = CStr(Registry.CurrentUser.OpenSubKey(RegKey).GetValue("FirtBoot"))
                            WarningText = Forms.frmWarning.TextBox_Infos.Text
                            WarningLanguages.AddRange(Forms.frmWarning.ComboBox_Language.Items.Cast(Of String))
                            Forms.frmWarning.CheckBox_StopWarning.Checked = True
                            Forms.frmWarning.Button_Yes.PerformClick()
                        End If
                    End Sub
        UI.Run(Sub() Forms.frmMain.Show())
        StartMessages = UI.Messages.ToArray
    End Sub

    Public Shared Function RegValue(ByVal sName As String) As String
        Return CStr(Registry.CurrentUser.OpenSubKey(RegKey).GetValue(sName))
    End Function
End Class

<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class
