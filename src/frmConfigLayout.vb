<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigLayout
    Inherits System.Windows.Forms.Form

    'Le formulaire remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws, so
        ' the form's own handle is still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. Components can also be Nothing if the designer never
            ' created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    '///////////////////////////////
    'Variables used in the program

    Private MyPictureBox As PictureBox

    ''' <summary>
    ''' New on a structure gives its default value, which for Color is Color.Empty, so IsEmpty is
    ''' True until a colour is assigned.
    ''' </summary>
    Dim mColor As Color = New Color

    ''' <summary>
    ''' New on an enum gives zero, which for FontStyle is Regular, meaning no bold, italic,
    ''' underline or strikeout flags.
    ''' </summary>
    Dim oFontStyle As FontStyle = New FontStyle

    ''' <summary>
    ''' The fields above start as Nothing, so no code in the constructor may use them before this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
