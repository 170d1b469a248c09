<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.lcUserName = New DevExpress.XtraEditors.LabelControl
        Me.lcUserPassword = New DevExpress.XtraEditors.LabelControl
        Me.teUserName = New DevExpress.XtraEditors.TextEdit
        Me.teUserPassword = New DevExpress.XtraEditors.TextEdit
        Me.peLoginLogo = New DevExpress.XtraEditors.PictureEdit
        Me.sbOk = New DevExpress.XtraEditors.SimpleButton
        Me.sbCancel = New DevExpress.XtraEditors.SimpleButton
        CType(Me.teUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peLoginLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcUserName
        '
        Me.lcUserName.Location = New System.Drawing.Point(160, 47)
        Me.lcUserName.Name = "lcUserName"
        Me.lcUserName.Size = New System.Drawing.Size(52, 13)
        Me.lcUserName.TabIndex = 0
        Me.lcUserName.Text = "User Name"
        '
        'lcUserPassword
        '
        Me.lcUserPassword.Location = New System.Drawing.Point(160, 79)
        Me.lcUserPassword.Name = "lcUserPassword"
        Me.lcUserPassword.Size = New System.Drawing.Size(46, 13)
        Me.lcUserPassword.TabIndex = 2
        Me.lcUserPassword.Text = "Password"
        '
        'teUserName
        '
        Me.teUserName.EditValue = "sys"
        Me.teUserName.EnterMoveNextControl = True
        Me.teUserName.Location = New System.Drawing.Point(244, 44)
        Me.teUserName.Name = "teUserName"
        Me.teUserName.Size = New System.Drawing.Size(118, 20)
        Me.teUserName.TabIndex = 0
        '
        'teUserPassword
        '
        Me.teUserPassword.EditValue = ""
        Me.teUserPassword.EnterMoveNextControl = True
        Me.teUserPassword.Location = New System.Drawing.Point(244, 76)
        Me.teUserPassword.Name = "teUserPassword"
        Me.teUserPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.teUserPassword.Size = New System.Drawing.Size(118, 20)
        Me.teUserPassword.TabIndex = 1
        '
        'peLoginLogo
        '
        Me.peLoginLogo.Dock = System.Windows.Forms.DockStyle.Left
        Me.peLoginLogo.EditValue = resources.GetObject("peLoginLogo.EditValue")
        Me.peLoginLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.peLoginLogo.Location = New System.Drawing.Point(0, 0)
        Me.peLoginLogo.Name = "peLoginLogo"
        Me.peLoginLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.peLoginLogo.Properties.Appearance.Options.UseBackColor = True
        Me.peLoginLogo.Properties.ReadOnly = True
        Me.peLoginLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.peLoginLogo.Size = New System.Drawing.Size(153, 155)
        Me.peLoginLogo.TabIndex = 5
        '
        'sbOk
        '
        Me.sbOk.Location = New System.Drawing.Point(177, 115)
        Me.sbOk.Name = "sbOk"
        Me.sbOk.Size = New System.Drawing.Size(75, 23)
        Me.sbOk.TabIndex = 2
        Me.sbOk.Text = "OK"
        '
        'sbCancel
        '
        Me.sbCancel.Location = New System.Drawing.Point(258, 115)
        Me.sbCancel.Name = "sbCancel"
        Me.sbCancel.Size = New System.Drawing.Size(75, 23)
        Me.sbCancel.TabIndex = 3
        Me.sbCancel.Text = "Cancel"
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 155)
        Me.ControlBox = False
        Me.Controls.Add(Me.sbCancel)
        Me.Controls.Add(Me.sbOk)
        Me.Controls.Add(Me.peLoginLogo)
        Me.Controls.Add(Me.teUserPassword)
        Me.Controls.Add(Me.teUserName)
        Me.Controls.Add(Me.lcUserPassword)
        Me.Controls.Add(Me.lcUserName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User Login"
        CType(Me.teUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peLoginLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lcUserName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcUserPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teUserPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents peLoginLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents sbOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbCancel As DevExpress.XtraEditors.SimpleButton
End Class
