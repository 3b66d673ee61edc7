<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditColumn
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.chk02Close = New DevExpress.XtraEditors.CheckEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cbTables = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbColumns = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.chkNull = New DevExpress.XtraEditors.CheckEdit()
        Me.chk01Increase = New DevExpress.XtraEditors.CheckEdit()
        Me.chk00Primery = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cb00DataTypes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cb01Limits = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txt00Name = New DevExpress.XtraEditors.TextEdit()
        Me.txt01Description = New DevExpress.XtraEditors.TextEdit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk02Close.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.cbTables.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbColumns.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.chkNull.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk01Increase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk00Primery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.cb00DataTypes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb01Limits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt00Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt01Description.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextEdit1
        '
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(316, 199)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(84, 20)
        Me.TextEdit1.TabIndex = 23
        '
        'chk02Close
        '
        Me.chk02Close.Location = New System.Drawing.Point(411, 175)
        Me.chk02Close.Name = "chk02Close"
        Me.chk02Close.Properties.Caption = "Close Form"
        Me.chk02Close.Size = New System.Drawing.Size(97, 19)
        Me.chk02Close.TabIndex = 20
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(411, 200)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 21
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(492, 200)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Cancel"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.cbTables)
        Me.GroupControl3.Controls.Add(Me.cbColumns)
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Location = New System.Drawing.Point(271, 91)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(296, 78)
        Me.GroupControl3.TabIndex = 19
        Me.GroupControl3.Text = "Relations"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(5, 53)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Column Name"
        '
        'cbTables
        '
        Me.cbTables.Location = New System.Drawing.Point(77, 24)
        Me.cbTables.Name = "cbTables"
        Me.cbTables.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTables.Size = New System.Drawing.Size(214, 20)
        Me.cbTables.TabIndex = 0
        '
        'cbColumns
        '
        Me.cbColumns.Location = New System.Drawing.Point(77, 50)
        Me.cbColumns.Name = "cbColumns"
        Me.cbColumns.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbColumns.Size = New System.Drawing.Size(214, 20)
        Me.cbColumns.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Table Name"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.chkNull)
        Me.GroupControl4.Controls.Add(Me.chk01Increase)
        Me.GroupControl4.Controls.Add(Me.chk00Primery)
        Me.GroupControl4.Location = New System.Drawing.Point(10, 175)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(395, 48)
        Me.GroupControl4.TabIndex = 18
        Me.GroupControl4.Text = "Other"
        '
        'chkNull
        '
        Me.chkNull.Location = New System.Drawing.Point(92, 24)
        Me.chkNull.Name = "chkNull"
        Me.chkNull.Properties.Caption = "Not Allow Null"
        Me.chkNull.Size = New System.Drawing.Size(105, 19)
        Me.chkNull.TabIndex = 1
        '
        'chk01Increase
        '
        Me.chk01Increase.Location = New System.Drawing.Point(203, 24)
        Me.chk01Increase.Name = "chk01Increase"
        Me.chk01Increase.Properties.Caption = "Auto Increase"
        Me.chk01Increase.Size = New System.Drawing.Size(97, 19)
        Me.chk01Increase.TabIndex = 2
        '
        'chk00Primery
        '
        Me.chk00Primery.Location = New System.Drawing.Point(6, 24)
        Me.chk00Primery.Name = "chk00Primery"
        Me.chk00Primery.Properties.Caption = "Primery Key"
        Me.chk00Primery.Size = New System.Drawing.Size(80, 19)
        Me.chk00Primery.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.cb00DataTypes)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.cb01Limits)
        Me.GroupControl2.Location = New System.Drawing.Point(10, 91)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(255, 78)
        Me.GroupControl2.TabIndex = 17
        Me.GroupControl2.Text = "Type Of Data"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(6, 53)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Data Limits"
        '
        'cb00DataTypes
        '
        Me.cb00DataTypes.Location = New System.Drawing.Point(78, 24)
        Me.cb00DataTypes.Name = "cb00DataTypes"
        Me.cb00DataTypes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cb00DataTypes.Properties.Items.AddRange(New Object() {"bigint", "binary", "bit", "char", "date", "datetime", "datetime2", "decimal", "float", "image", "int", "money", "nchar", "ntext", "numeric", "nvarchar", "real", "smalldatetime", "smallint", "smallmoney", "text", "time", "timestamp", "tinyint", "varbinary", "varchar"})
        Me.cb00DataTypes.Size = New System.Drawing.Size(171, 20)
        Me.cb00DataTypes.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Data Type"
        '
        'cb01Limits
        '
        Me.cb01Limits.Location = New System.Drawing.Point(78, 50)
        Me.cb01Limits.Name = "cb01Limits"
        Me.cb01Limits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cb01Limits.Size = New System.Drawing.Size(171, 20)
        Me.cb01Limits.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CheckEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txt00Name)
        Me.GroupControl1.Controls.Add(Me.txt01Description)
        Me.GroupControl1.Location = New System.Drawing.Point(10, 9)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(557, 76)
        Me.GroupControl1.TabIndex = 16
        Me.GroupControl1.Text = "Field Name"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(401, 25)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Change Name"
        Me.CheckEdit1.Size = New System.Drawing.Size(132, 19)
        Me.CheckEdit1.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Description"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Column Name"
        '
        'txt00Name
        '
        Me.txt00Name.Location = New System.Drawing.Point(78, 24)
        Me.txt00Name.Name = "txt00Name"
        Me.txt00Name.Size = New System.Drawing.Size(317, 20)
        Me.txt00Name.TabIndex = 0
        Me.txt00Name.TabStop = False
        '
        'txt01Description
        '
        Me.txt01Description.Location = New System.Drawing.Point(78, 50)
        Me.txt01Description.Name = "txt01Description"
        Me.txt01Description.Size = New System.Drawing.Size(473, 20)
        Me.txt01Description.TabIndex = 2
        '
        'frmEditColumn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 233)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.chk02Close)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditColumn"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Column"
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk02Close.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.cbTables.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbColumns.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.chkNull.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk01Increase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk00Primery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.cb00DataTypes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb01Limits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt00Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt01Description.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chk02Close As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbTables As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbColumns As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkNull As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk01Increase As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk00Primery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cb00DataTypes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cb01Limits As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt00Name As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt01Description As DevExpress.XtraEditors.TextEdit
End Class
