<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHardwareID = New DevExpress.XtraEditors.LabelControl()
        Me.lblLicenseState = New DevExpress.XtraEditors.LabelControl()
        Me.txtHardwareID = New DevExpress.XtraEditors.TextEdit()
        Me.txtLicenseState = New DevExpress.XtraEditors.TextEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.lblHardwareID.Location = New System.Drawing.Point(12, 15)
        Me.lblHardwareID.Text = "Hardware ID"
        Me.lblLicenseState.Location = New System.Drawing.Point(12, 41)
        Me.lblLicenseState.Text = "License"
        Me.txtHardwareID.Location = New System.Drawing.Point(100, 12)
        Me.txtHardwareID.Name = "txtHardwareID"
        Me.txtHardwareID.Properties.ReadOnly = True
        Me.txtHardwareID.Size = New System.Drawing.Size(312, 20)
        Me.txtLicenseState.Location = New System.Drawing.Point(100, 38)
        Me.txtLicenseState.Name = "txtLicenseState"
        Me.txtLicenseState.Properties.ReadOnly = True
        Me.txtLicenseState.Size = New System.Drawing.Size(312, 20)
        Me.btnClose.Location = New System.Drawing.Point(337, 70)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.Text = "Close"
        Me.ClientSize = New System.Drawing.Size(424, 105)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblHardwareID, Me.lblLicenseState, Me.txtHardwareID, Me.txtLicenseState, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistration"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "License"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lblHardwareID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLicenseState As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHardwareID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLicenseState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
