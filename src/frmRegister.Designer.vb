<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
        Me.sbSendProductKey = New DevExpress.XtraEditors.SimpleButton()
        Me.lcEmail1 = New DevExpress.XtraEditors.LabelControl()
        Me.lcEmail2 = New DevExpress.XtraEditors.LabelControl()
        Me.teEmail1 = New DevExpress.XtraEditors.TextEdit()
        Me.teEmail2 = New DevExpress.XtraEditors.TextEdit()
        Me.gcPrepare = New DevExpress.XtraEditors.GroupControl()
        Me.gcComplete = New DevExpress.XtraEditors.GroupControl()
        Me.lcLicenceFilePath = New DevExpress.XtraEditors.LabelControl()
        Me.beLicenceFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.sbCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.sbSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.teEmail1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEmail2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPrepare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPrepare.SuspendLayout()
        CType(Me.gcComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcComplete.SuspendLayout()
        CType(Me.beLicenceFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sbSendProductKey
        '
        Me.sbSendProductKey.Appearance.Options.UseTextOptions = True
        Me.sbSendProductKey.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        resources.ApplyResources(Me.sbSendProductKey, "sbSendProductKey")
        Me.sbSendProductKey.Name = "sbSendProductKey"
        '
        'lcEmail1
        '
        resources.ApplyResources(Me.lcEmail1, "lcEmail1")
        Me.lcEmail1.Name = "lcEmail1"
        '
        'lcEmail2
        '
        resources.ApplyResources(Me.lcEmail2, "lcEmail2")
        Me.lcEmail2.Name = "lcEmail2"
        '
        'teEmail1
        '
        resources.ApplyResources(Me.teEmail1, "teEmail1")
        Me.teEmail1.Name = "teEmail1"
        '
        'teEmail2
        '
        resources.ApplyResources(Me.teEmail2, "teEmail2")
        Me.teEmail2.Name = "teEmail2"
        '
        'gcPrepare
        '
        Me.gcPrepare.Controls.Add(Me.lcEmail1)
        Me.gcPrepare.Controls.Add(Me.teEmail2)
        Me.gcPrepare.Controls.Add(Me.sbSendProductKey)
        Me.gcPrepare.Controls.Add(Me.teEmail1)
        Me.gcPrepare.Controls.Add(Me.lcEmail2)
        resources.ApplyResources(Me.gcPrepare, "gcPrepare")
        Me.gcPrepare.Name = "gcPrepare"
        '
        'gcComplete
        '
        Me.gcComplete.Controls.Add(Me.lcLicenceFilePath)
        Me.gcComplete.Controls.Add(Me.beLicenceFile)
        Me.gcComplete.Controls.Add(Me.sbCancel)
        Me.gcComplete.Controls.Add(Me.sbSave)
        resources.ApplyResources(Me.gcComplete, "gcComplete")
        Me.gcComplete.Name = "gcComplete"
        '
        'lcLicenceFilePath
        '
        resources.ApplyResources(Me.lcLicenceFilePath, "lcLicenceFilePath")
        Me.lcLicenceFilePath.Name = "lcLicenceFilePath"
        '
        'beLicenceFile
        '
        resources.ApplyResources(Me.beLicenceFile, "beLicenceFile")
        Me.beLicenceFile.Name = "beLicenceFile"
        Me.beLicenceFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'sbCancel
        '
        Me.sbCancel.Appearance.Options.UseTextOptions = True
        Me.sbCancel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        resources.ApplyResources(Me.sbCancel, "sbCancel")
        Me.sbCancel.Name = "sbCancel"
        '
        'sbSave
        '
        Me.sbSave.Appearance.Options.UseTextOptions = True
        Me.sbSave.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        resources.ApplyResources(Me.sbSave, "sbSave")
        Me.sbSave.Name = "sbSave"
        '
        'frmRegister
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.gcComplete)
        Me.Controls.Add(Me.gcPrepare)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        CType(Me.teEmail1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teEmail2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPrepare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPrepare.ResumeLayout(False)
        Me.gcPrepare.PerformLayout()
        CType(Me.gcComplete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcComplete.ResumeLayout(False)
        Me.gcComplete.PerformLayout()
        CType(Me.beLicenceFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sbSendProductKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcEmail1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcEmail2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teEmail1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teEmail2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcPrepare As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcComplete As DevExpress.XtraEditors.GroupControl
    Friend WithEvents beLicenceFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents sbSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcLicenceFilePath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbCancel As DevExpress.XtraEditors.SimpleButton
End Class
