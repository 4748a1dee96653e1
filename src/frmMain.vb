' Partial Windows Forms class whose constructor builds the base Form and then calls
' InitializeComponent, and which declares the form's controls: a grid of labels, two menu items,
' two retry labels and a UI timer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below stay Nothing until assigned, so any setup that touches them belongs
    ''' after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer
    'Do not modify it using the code editor.
    Friend WithEvents Legacy5B As System.Windows.Forms.Label
    ''' <summary>
    ''' Because these are WithEvents fields, reassigning one moves any Handles-bound event handlers
    ''' onto the new label.
    ''' </summary>
    Friend WithEvents Legacy4A As System.Windows.Forms.Label
    Friend WithEvents Legacy4B As System.Windows.Forms.Label
    Friend WithEvents Legacy8A As System.Windows.Forms.Label
    Friend WithEvents Legacy8B As System.Windows.Forms.Label
    Friend WithEvents Legacy7A As System.Windows.Forms.Label
    Friend WithEvents Legacy7B As System.Windows.Forms.Label
    Friend WithEvents Legacy3A As System.Windows.Forms.Label
    Friend WithEvents Legacy3B As System.Windows.Forms.Label
    Friend WithEvents Legacy2A As System.Windows.Forms.Label
    Friend WithEvents Legacy2B As System.Windows.Forms.Label
    Friend WithEvents Legacy6A As System.Windows.Forms.Label
    Friend WithEvents Legacy6B As System.Windows.Forms.Label
    Friend WithEvents Legacy1A As System.Windows.Forms.Label
    Friend WithEvents Legacy1B As System.Windows.Forms.Label
    Friend WithEvents Legacy9C As System.Windows.Forms.Label
    Friend WithEvents Legacy5C As System.Windows.Forms.Label
    Friend WithEvents Legacy4C As System.Windows.Forms.Label
    Friend WithEvents Legacy7C As System.Windows.Forms.Label
    Friend WithEvents Legacy3C As System.Windows.Forms.Label
    Friend WithEvents Legacy2C As System.Windows.Forms.Label
    Friend WithEvents Legacy6C As System.Windows.Forms.Label
    Friend WithEvents Legacy1C As System.Windows.Forms.Label
    ''' <summary>
    ''' Menu items for the retry and charge-timeout settings.
    ''' </summary>
    Friend WithEvents mnuEditRetry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChargeTimeout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblRetryTimer As System.Windows.Forms.Label
    Friend WithEvents lblRetryTimes As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update these labels
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents tmrUpdateGUI As System.Windows.Forms.Timer
#End Region

End Class
