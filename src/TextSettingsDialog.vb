' Declares the dialog's controls as WithEvents fields so handlers can attach with Handles, plus
' shared log date and stamp state. The constructor builds the controls, and Dispose releases the
' component container before the base form tears down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TextSettingsDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ckChannel As System.Windows.Forms.CheckBox
    Friend WithEvents cBtn_Death As System.Windows.Forms.Button
    Friend WithEvents ckDeath As System.Windows.Forms.CheckBox
    Friend WithEvents cBtn_Not As System.Windows.Forms.Button
    Friend WithEvents ckKeyWord0 As System.Windows.Forms.TextBox
    Friend WithEvents ckKey0 As System.Windows.Forms.CheckBox
    Friend WithEvents Guideline1 As System.Windows.Forms.Label
    Friend WithEvents Guideline2 As System.Windows.Forms.Label
    Friend WithEvents Guideline3 As System.Windows.Forms.Label
    Friend WithEvents Guideline4 As System.Windows.Forms.Label
    Friend WithEvents ckFromYou As System.Windows.Forms.CheckBox
    Friend WithEvents ckFromOthers As System.Windows.Forms.CheckBox
    Friend WithEvents ckFromAll As System.Windows.Forms.CheckBox
    Friend WithEvents cBtn_XP As System.Windows.Forms.Button
    Friend WithEvents ckXP As System.Windows.Forms.CheckBox
    Friend WithEvents LogLanguageButton As System.Windows.Forms.Button
    Friend WithEvents SplitButton As System.Windows.Forms.Button
    Friend WithEvents SplitHelpIcon As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Being shared, these values are held once for every instance of the dialog and outlive any
    ''' one dialog being closed.
    ''' </summary>
    Private Shared logStartDate As DateTime
    Private Shared logEndDate As DateTime
    Private Shared logStartDateStamp As Long
    Private Shared logEndDateStamp As Long

    ''' <summary>
    ''' Public and shared, so other code can read or set it without a dialog instance.
    ''' </summary>
    Public Shared logLongDiff As Long

    Private Shared curDateString As String
    Private Shared curDateStamp As Long

    Private Shared allLinesPreviously As Boolean

    Private Const Unix1970 As Long = 25569

    ''' <summary>
    ''' Each WithEvents control field stays Nothing until InitializeComponent has run.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing components throws.
        Try
            ' Skipped on finalizer calls, where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
