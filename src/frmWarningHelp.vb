''' <summary>
''' Shown while the gauge is not connected: tells the user to connect it.
''' </summary>
Public Class frmWarningHelp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form, and the form stays above other windows.
    ''' </summary>
    Friend WithEvents lblWarning As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblWarning
        '
        Me.lblWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Text = "The gauge is not connected." & vbNewLine & "Please connect the gauge to a USB port."
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmWarningHelp
        '
        Me.ClientSize = New System.Drawing.Size(320, 100)
        Me.Controls.Add(Me.lblWarning)
        Me.Name = "frmWarningHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warning"
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub
End Class
