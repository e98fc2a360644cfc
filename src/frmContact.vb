''' <summary>
''' Contact Us: the maker's name, and btnVisitWebsite, which opens the maker's home page.
''' </summary>
Public Class frmContact
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents btnVisitWebsite As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnVisitWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisitWebsite.Click
        ' Process.Start hands the address in GARNOZO_New.LorvivikLink to the system's default
        ' handler, usually the web browser.
        System.Diagnostics.Process.Start(GARNOZO_New.LorvivikLink)
    End Sub

    Private Sub InitializeComponent()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.btnVisitWebsite = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblCompany
        '
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompany.Location = New System.Drawing.Point(12, 20)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(336, 30)
        Me.lblCompany.Text = "Ralrolin Instruments Pte. Ltd."
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnVisitWebsite
        '
        Me.btnVisitWebsite.Location = New System.Drawing.Point(120, 70)
        Me.btnVisitWebsite.Name = "btnVisitWebsite"
        Me.btnVisitWebsite.Size = New System.Drawing.Size(120, 30)
        Me.btnVisitWebsite.Text = "Visit Website"
        '
        'frmContact
        '
        Me.ClientSize = New System.Drawing.Size(360, 120)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.btnVisitWebsite)
        Me.Name = "frmContact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contact Us"
        Me.ResumeLayout(False)
    End Sub
End Class
