''' <summary>
''' The help window: a short text on using the program.
''' </summary>
Public Class frmHelp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Docked to fill the form, so the text wraps at the window's width.
    ''' </summary>
    Friend WithEvents lblHelp As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblHelp
        '
        Me.lblHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Padding = New System.Windows.Forms.Padding(10)
        Me.lblHelp.Text = "Connect the gauge to a USB port and click Connect: the reading shows in the display." & vbNewLine & vbNewLine &
            "Weight Estimator: choose the gem and the shape, give the sizes in mm (type them, or pick the size and click Enter to take the gauge's reading) and the price per carat, then click Calculate." & vbNewLine & vbNewLine &
            "Gemstone Estimator: choose the shape, give the weight in ct and the sizes, then click Calculate for the S.G. and the gems that fit it." & vbNewLine & vbNewLine &
            "Dictionary: search the gems by name, S.G., R.I. or hardness." & vbNewLine & vbNewLine &
            "Reports: Record or Add stones, then save, open, show in Excel or print the report." & vbNewLine & vbNewLine &
            "Reset sets the display to 0.00 at the current reading."
        '
        'frmHelp
        '
        Me.ClientSize = New System.Drawing.Size(420, 300)
        Me.Controls.Add(Me.lblHelp)
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.ResumeLayout(False)
    End Sub
End Class
