' Designer half of a Windows Forms window that declares a tooltip, a timer, file open and save
' dialogs, an image list and file-menu entries, and builds them in its constructor while raising
' an initialization flag.
Option Explicit On
Option Strict On
Option Infer Off
Imports Microsoft.VisualBasic.PowerPacks

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmVokabelTrainer
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TimerSlow As System.Windows.Forms.Timer
    Public DialogOpen As System.Windows.Forms.OpenFileDialog
    Public DialogSave As System.Windows.Forms.SaveFileDialog
    Public WithEvents MsgImageList As System.Windows.Forms.ImageList
    Public WithEvents mnuDateiProtokoll As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDateiL1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuDateiL2 As System.Windows.Forms.ToolStripSeparator

    Private IsInitializing As Boolean

    Private TimerCount As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        ' The flag is True only while InitializeComponent runs, so other code in the class can
        ' check it to tell setup apart from later use.
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            ' The container can be Nothing, and then nothing is disposed here.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed whatever the value of Disposing.
        MyBase.Dispose(Disposing)
    End Sub

End Class
