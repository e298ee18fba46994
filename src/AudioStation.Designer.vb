<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AudioStation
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
        Me.components = New System.ComponentModel.Container
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.SuraList = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.AyatList = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btnRecite = New DevExpress.XtraEditors.SimpleButton
        Me.btnTarjuma = New DevExpress.XtraEditors.SimpleButton
        Me.PlayStop = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.PlayVolume = New DevExpress.XtraEditors.ZoomTrackBarControl
        Me.t = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SuraList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AyatList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayVolume.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Surah"
        '
        'SuraList
        '
        Me.SuraList.Location = New System.Drawing.Point(12, 28)
        Me.SuraList.Name = "SuraList"
        Me.SuraList.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SuraList.Size = New System.Drawing.Size(200, 20)
        Me.SuraList.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(224, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Ayat No."
        '
        'AyatList
        '
        Me.AyatList.Location = New System.Drawing.Point(224, 28)
        Me.AyatList.Name = "AyatList"
        Me.AyatList.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.AyatList.Size = New System.Drawing.Size(80, 20)
        Me.AyatList.TabIndex = 3
        '
        'btnRecite
        '
        Me.btnRecite.Location = New System.Drawing.Point(12, 60)
        Me.btnRecite.Name = "btnRecite"
        Me.btnRecite.Size = New System.Drawing.Size(140, 26)
        Me.btnRecite.TabIndex = 4
        Me.btnRecite.Text = "Arabic Recitation"
        '
        'btnTarjuma
        '
        Me.btnTarjuma.Location = New System.Drawing.Point(164, 60)
        Me.btnTarjuma.Name = "btnTarjuma"
        Me.btnTarjuma.Size = New System.Drawing.Size(140, 26)
        Me.btnTarjuma.TabIndex = 5
        Me.btnTarjuma.Text = "Urdu Translation"
        '
        'PlayStop
        '
        Me.PlayStop.Location = New System.Drawing.Point(12, 98)
        Me.PlayStop.Name = "PlayStop"
        Me.PlayStop.Size = New System.Drawing.Size(56, 23)
        Me.PlayStop.TabIndex = 6
        Me.PlayStop.Text = "Stop"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(120, 103)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "Volume"
        '
        'PlayVolume
        '
        Me.PlayVolume.EditValue = Nothing
        Me.PlayVolume.Location = New System.Drawing.Point(164, 100)
        Me.PlayVolume.Name = "PlayVolume"
        Me.PlayVolume.Properties.Maximum = 100
        Me.PlayVolume.Properties.Minimum = 1
        Me.PlayVolume.Properties.SmallChange = 10
        Me.PlayVolume.Size = New System.Drawing.Size(140, 16)
        Me.PlayVolume.TabIndex = 8
        '
        't
        '
        Me.t.Interval = 1000
        '
        'AudioStation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(316, 134)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SuraList)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.AyatList)
        Me.Controls.Add(Me.btnRecite)
        Me.Controls.Add(Me.btnTarjuma)
        Me.Controls.Add(Me.PlayStop)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.PlayVolume)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "AudioStation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Qur'an Audio Station"
        CType(Me.SuraList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AyatList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayVolume.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SuraList As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AyatList As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnRecite As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTarjuma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PlayStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PlayVolume As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents t As System.Windows.Forms.Timer
End Class
