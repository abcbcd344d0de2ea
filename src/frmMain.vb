' Declares the main window as a Windows Forms form, holding the fields for its labels, text boxes,
' buttons, list view columns, group boxes and progress bar, plus one Boolean stop flag. The
' constructor runs InitializeComponent, and that call must come before any control field is used.
' Dispose releases the designer's component container before the base form tears down its window.
' Option Compare Text makes string comparisons with = and Like in this file ignore case and follow
' the current culture's sort order.
Option Compare Text

Imports System.Diagnostics.Process

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container stays Nothing when no designer component needs disposal. It is disposed
        ' only when disposing is True, meaning an explicit Dispose call rather than finalization,
        ' when managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the form's handle and child
        ' controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses. Assigning a
    ''' new instance to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents Label_Title As System.Windows.Forms.Label
    Friend WithEvents TextBox_Titre As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_GalleryName As System.Windows.Forms.TextBox
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents TextBox_ImageSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label_Image As System.Windows.Forms.Label
    Friend WithEvents TextBox_ImageSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label_H1 As System.Windows.Forms.Label
    Friend WithEvents Button_Run As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Button_LoadImage As System.Windows.Forms.Button
    ''' <summary>
    ''' These ColumnHeader fields are the columns of ListView_Image. Friend access exposes them,
    ''' like every control here, to other code in the same assembly.
    ''' </summary>
    Friend WithEvents NameFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents gDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_RepSource As System.Windows.Forms.Label
    Friend WithEvents TextBox_RepSource As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_Images As System.Windows.Forms.GroupBox
    Friend WithEvents WSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents HSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label_Etape As System.Windows.Forms.Label
    Friend WithEvents Label_RepDest As System.Windows.Forms.Label
    Friend WithEvents TextBox_RepDest As System.Windows.Forms.TextBox
    Friend WithEvents Button_BrowseDest As System.Windows.Forms.Button
    Friend WithEvents Button_BrowseSource As System.Windows.Forms.Button
    Friend WithEvents Button_Remove As System.Windows.Forms.Button
    Friend WithEvents Button_RAZ As System.Windows.Forms.Button
    Friend WithEvents CheckBox_DetectPictureSize As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_Dimensions As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_GetWidth As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_GetHeight As System.Windows.Forms.RadioButton
    Friend WithEvents Label_L1 As System.Windows.Forms.Label
    Friend WithEvents Button_Dwn As System.Windows.Forms.Button
    Friend WithEvents Button_Up As System.Windows.Forms.Button
    Friend WithEvents Label_Cnt As System.Windows.Forms.Label
    Friend WithEvents Button_SetDate As System.Windows.Forms.Button
    Friend WithEvents Button_Edit As System.Windows.Forms.Button
    Friend WithEvents Button_SaveListe As System.Windows.Forms.Button
    Friend WithEvents Button_OpenList As System.Windows.Forms.Button
    Friend WithEvents CheckBox_AddSources As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Stop As System.Windows.Forms.Button
    Friend WithEvents Button_LoadSelectedImages As System.Windows.Forms.Button
    Friend WithEvents Button_View As System.Windows.Forms.Button
    Friend WithEvents Button_ViewGallery As System.Windows.Forms.Button
    Friend WithEvents Button_About As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents Dir As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBox_SetDateSource As System.Windows.Forms.CheckBox
    Friend WithEvents ListView_Image As System.Windows.Forms.ListView
    Friend WithEvents Button_Layout As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Galerie As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Size As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Dim at class level gives this flag Private access, so only frmMain's own code, in any part
    ''' of the partial class, can change it. It starts False for each new form instance.
    ''' </summary>
    Dim bStopExportProcess As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so that the WithEvents fields refer to live controls
    ''' before any handler or later code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
