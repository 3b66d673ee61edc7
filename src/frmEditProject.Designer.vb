<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditProject
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblDataBaseName = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblSolution = New DevExpress.XtraEditors.LabelControl()
        Me.txtTitle = New DevExpress.XtraEditors.TextEdit()
        Me.txtDataBaseName = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.txtSolution = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.lblTitle.Location = New System.Drawing.Point(12, 15)
        Me.lblTitle.Text = "Title"
        Me.lblDataBaseName.Location = New System.Drawing.Point(12, 39)
        Me.lblDataBaseName.Text = "DataBase Name"
        Me.lblDescription.Location = New System.Drawing.Point(12, 63)
        Me.lblDescription.Text = "Description"
        Me.lblSolution.Location = New System.Drawing.Point(12, 87)
        Me.lblSolution.Text = "Solution"
        Me.txtTitle.Location = New System.Drawing.Point(114, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(434, 20)
        Me.txtTitle.TabIndex = 0
        Me.txtDataBaseName.Location = New System.Drawing.Point(114, 36)
        Me.txtDataBaseName.Name = "txtDataBaseName"
        Me.txtDataBaseName.Size = New System.Drawing.Size(434, 20)
        Me.txtDataBaseName.TabIndex = 1
        Me.txtDescription.Location = New System.Drawing.Point(114, 60)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(434, 20)
        Me.txtDescription.TabIndex = 2
        Me.txtSolution.Location = New System.Drawing.Point(114, 84)
        Me.txtSolution.Name = "txtSolution"
        Me.txtSolution.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtSolution.Size = New System.Drawing.Size(434, 22)
        Me.txtSolution.TabIndex = 3
        Me.btnOK.Location = New System.Drawing.Point(282, 112)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(131, 22)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnCancel.Location = New System.Drawing.Point(417, 112)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(131, 22)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.ClientSize = New System.Drawing.Size(560, 146)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTitle, Me.lblDataBaseName, Me.lblDescription, Me.lblSolution, Me.txtTitle, Me.txtDataBaseName, Me.txtDescription, Me.txtSolution, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditProject"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project Details"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDataBaseName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSolution As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDataBaseName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSolution As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
