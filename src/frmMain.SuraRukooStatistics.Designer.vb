Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'NS_TotalNumber
        '
        Me.NS_TotalNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalNumber.Location = New System.Drawing.Point(5, 198)
        Me.NS_TotalNumber.Name = "NS_TotalNumber"
        Me.NS_TotalNumber.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalNumber.TabIndex = 23
        Me.NS_TotalNumber.Text = "123456"
        '
        'NS_TotalAlamat
        '
        Me.NS_TotalAlamat.Appearance.Options.UseTextOptions = True
        Me.NS_TotalAlamat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalAlamat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalAlamat.Location = New System.Drawing.Point(5, 171)
        Me.NS_TotalAlamat.Name = "NS_TotalAlamat"
        Me.NS_TotalAlamat.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalAlamat.TabIndex = 22
        Me.NS_TotalAlamat.Text = "123456"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(51, 194)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl5.TabIndex = 21
        Me.LabelControl5.Text = "كُل نمبرز"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(51, 167)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl6.TabIndex = 20
        Me.LabelControl6.Text = "كُل علامات"
        '
        'NS_TotalTM
        '
        Me.NS_TotalTM.Appearance.Options.UseTextOptions = True
        Me.NS_TotalTM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalTM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalTM.Location = New System.Drawing.Point(5, 144)
        Me.NS_TotalTM.Name = "NS_TotalTM"
        Me.NS_TotalTM.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalTM.TabIndex = 19
        Me.NS_TotalTM.Text = "123456"
        '
        'NS_TotalAerab
        '
        Me.NS_TotalAerab.Appearance.Options.UseTextOptions = True
        Me.NS_TotalAerab.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalAerab.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalAerab.Location = New System.Drawing.Point(5, 117)
        Me.NS_TotalAerab.Name = "NS_TotalAerab"
        Me.NS_TotalAerab.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalAerab.TabIndex = 18
        Me.NS_TotalAerab.Text = "123456"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(51, 140)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl9.TabIndex = 17
        Me.LabelControl9.Text = "كُل تشدید و مدّ"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(51, 113)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl10.TabIndex = 16
        Me.LabelControl10.Text = "كُل اعراب"
        '
        'NS_TotalChar
        '
        Me.NS_TotalChar.Appearance.Options.UseTextOptions = True
        Me.NS_TotalChar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalChar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalChar.Location = New System.Drawing.Point(5, 90)
        Me.NS_TotalChar.Name = "NS_TotalChar"
        Me.NS_TotalChar.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalChar.TabIndex = 15
        Me.NS_TotalChar.Text = "123456"
        '
        'NS_TotalWord
        '
        Me.NS_TotalWord.Appearance.Options.UseTextOptions = True
        Me.NS_TotalWord.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalWord.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalWord.Location = New System.Drawing.Point(5, 63)
        Me.NS_TotalWord.Name = "NS_TotalWord"
        Me.NS_TotalWord.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalWord.TabIndex = 14
        Me.NS_TotalWord.Text = "123456"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl20.Location = New System.Drawing.Point(51, 86)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl20.TabIndex = 13
        Me.LabelControl20.Text = "كُل حروف"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseTextOptions = True
        Me.LabelControl23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl23.Location = New System.Drawing.Point(51, 59)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl23.TabIndex = 12
        Me.LabelControl23.Text = "كُل الفاظ"
        '
        'NS_TotalRukoo
        '
        Me.NS_TotalRukoo.Appearance.Options.UseTextOptions = True
        Me.NS_TotalRukoo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalRukoo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalRukoo.Location = New System.Drawing.Point(5, 36)
        Me.NS_TotalRukoo.Name = "NS_TotalRukoo"
        Me.NS_TotalRukoo.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalRukoo.TabIndex = 11
        Me.NS_TotalRukoo.Text = "123456"
        '
        'NS_TotalAyat
        '
        Me.NS_TotalAyat.Appearance.Options.UseTextOptions = True
        Me.NS_TotalAyat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NS_TotalAyat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NS_TotalAyat.Location = New System.Drawing.Point(5, 9)
        Me.NS_TotalAyat.Name = "NS_TotalAyat"
        Me.NS_TotalAyat.Size = New System.Drawing.Size(39, 13)
        Me.NS_TotalAyat.TabIndex = 10
        Me.NS_TotalAyat.Text = "123456"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseTextOptions = True
        Me.LabelControl26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl26.Location = New System.Drawing.Point(51, 32)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl26.TabIndex = 9
        Me.LabelControl26.Text = "كُل ركوع"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Appearance.Options.UseTextOptions = True
        Me.LabelControl27.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl27.Location = New System.Drawing.Point(51, 5)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl27.TabIndex = 6
        Me.LabelControl27.Text = "كُل آیات"
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.N_RevNo)
        Me.PanelControl7.Controls.Add(Me.N_SuraNo)
        Me.PanelControl7.Controls.Add(Me.LabelControl28)
        Me.PanelControl7.Controls.Add(Me.LabelControl29)
        Me.PanelControl7.Location = New System.Drawing.Point(3, 72)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(134, 64)
        Me.PanelControl7.TabIndex = 9
        '
        'N_RevNo
        '
        Me.N_RevNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_RevNo.Location = New System.Drawing.Point(5, 35)
        Me.N_RevNo.Name = "N_RevNo"
        Me.N_RevNo.Properties.AllowFocused = False
        Me.N_RevNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Contents", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.N_RevNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.N_RevNo.Size = New System.Drawing.Size(45, 20)
        Me.N_RevNo.TabIndex = 11
        Me.N_RevNo.TabStop = False
        '
        'N_SuraNo
        '
        Me.N_SuraNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_SuraNo.Location = New System.Drawing.Point(5, 8)
        Me.N_SuraNo.Name = "N_SuraNo"
        Me.N_SuraNo.Properties.AllowFocused = False
        Me.N_SuraNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Contents", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.N_SuraNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.N_SuraNo.Size = New System.Drawing.Size(45, 20)
        Me.N_SuraNo.TabIndex = 10
        Me.N_SuraNo.TabStop = False
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl28.Location = New System.Drawing.Point(51, 35)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl28.TabIndex = 9
        Me.LabelControl28.Text = "ترتیبِ نزول"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseTextOptions = True
        Me.LabelControl29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl29.Location = New System.Drawing.Point(51, 8)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl29.TabIndex = 6
        Me.LabelControl29.Text = "ترتیبِ تلاوت"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.AutoScroll = True
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton7)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(157, 222)
        Me.XtraTabPage2.Text = "Rukoo"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Location = New System.Drawing.Point(3, 272)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton7.TabIndex = 16
        Me.SimpleButton7.Text = "More..."
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.NR_TotalOther)
        Me.PanelControl2.Controls.Add(Me.LabelControl35)
        Me.PanelControl2.Controls.Add(Me.NR_TotalNumber)
        Me.PanelControl2.Controls.Add(Me.NR_TotalAlamat)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl39)
        Me.PanelControl2.Controls.Add(Me.NR_TotalTM)
        Me.PanelControl2.Controls.Add(Me.NR_TotalAerab)
        Me.PanelControl2.Controls.Add(Me.LabelControl42)
        Me.PanelControl2.Controls.Add(Me.LabelControl43)
        Me.PanelControl2.Controls.Add(Me.NR_TotalChar)
        Me.PanelControl2.Controls.Add(Me.NR_TotalWord)
        Me.PanelControl2.Controls.Add(Me.LabelControl46)
        Me.PanelControl2.Controls.Add(Me.LabelControl47)
        Me.PanelControl2.Controls.Add(Me.NR_TotalAyat)
        Me.PanelControl2.Controls.Add(Me.LabelControl51)
        Me.PanelControl2.Location = New System.Drawing.Point(3, 45)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(134, 221)
        Me.PanelControl2.TabIndex = 13
        '
        'NR_TotalOther
        '
        Me.NR_TotalOther.Appearance.Options.UseTextOptions = True
        Me.NR_TotalOther.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalOther.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalOther.Location = New System.Drawing.Point(5, 198)
        Me.NR_TotalOther.Name = "NR_TotalOther"
        Me.NR_TotalOther.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalOther.TabIndex = 25
        Me.NR_TotalOther.Text = "123456"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Appearance.Options.UseTextOptions = True
        Me.LabelControl35.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl35.Location = New System.Drawing.Point(51, 194)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl35.TabIndex = 24
        Me.LabelControl35.Text = "كُل دیگر"
        '
        'NR_TotalNumber
        '
        Me.NR_TotalNumber.Appearance.Options.UseTextOptions = True
        Me.NR_TotalNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalNumber.Location = New System.Drawing.Point(5, 171)
        Me.NR_TotalNumber.Name = "NR_TotalNumber"
        Me.NR_TotalNumber.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalNumber.TabIndex = 23
        Me.NR_TotalNumber.Text = "123456"
        '
        'NR_TotalAlamat
        '
        Me.NR_TotalAlamat.Appearance.Options.UseTextOptions = True
        Me.NR_TotalAlamat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalAlamat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalAlamat.Location = New System.Drawing.Point(5, 144)
        Me.NR_TotalAlamat.Name = "NR_TotalAlamat"
        Me.NR_TotalAlamat.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalAlamat.TabIndex = 22
        Me.NR_TotalAlamat.Text = "123456"
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Appearance.Options.UseTextOptions = True
        Me.LabelControl38.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Location = New System.Drawing.Point(51, 167)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl38.TabIndex = 21
        Me.LabelControl38.Text = "كُل نمبرز"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Appearance.Options.UseTextOptions = True
        Me.LabelControl39.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl39.Location = New System.Drawing.Point(51, 140)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl39.TabIndex = 20
        Me.LabelControl39.Text = "كُل علامات"
        '
        'NR_TotalTM
        '
        Me.NR_TotalTM.Appearance.Options.UseTextOptions = True
        Me.NR_TotalTM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalTM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalTM.Location = New System.Drawing.Point(5, 117)
        Me.NR_TotalTM.Name = "NR_TotalTM"
        Me.NR_TotalTM.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalTM.TabIndex = 19
        Me.NR_TotalTM.Text = "123456"
        '
        'NR_TotalAerab
        '
        Me.NR_TotalAerab.Appearance.Options.UseTextOptions = True
        Me.NR_TotalAerab.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalAerab.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalAerab.Location = New System.Drawing.Point(5, 90)
        Me.NR_TotalAerab.Name = "NR_TotalAerab"
        Me.NR_TotalAerab.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalAerab.TabIndex = 18
        Me.NR_TotalAerab.Text = "123456"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Appearance.Options.UseTextOptions = True
        Me.LabelControl42.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl42.Location = New System.Drawing.Point(51, 113)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl42.TabIndex = 17
        Me.LabelControl42.Text = "كُل تشدید و مدّ"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Appearance.Options.UseTextOptions = True
        Me.LabelControl43.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl43.Location = New System.Drawing.Point(51, 86)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl43.TabIndex = 16
        Me.LabelControl43.Text = "كُل اعراب"
        '
        'NR_TotalChar
        '
        Me.NR_TotalChar.Appearance.Options.UseTextOptions = True
        Me.NR_TotalChar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalChar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalChar.Location = New System.Drawing.Point(5, 63)
        Me.NR_TotalChar.Name = "NR_TotalChar"
        Me.NR_TotalChar.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalChar.TabIndex = 15
        Me.NR_TotalChar.Text = "123456"
        '
        'NR_TotalWord
        '
        Me.NR_TotalWord.Appearance.Options.UseTextOptions = True
        Me.NR_TotalWord.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalWord.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalWord.Location = New System.Drawing.Point(5, 36)
        Me.NR_TotalWord.Name = "NR_TotalWord"
        Me.NR_TotalWord.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalWord.TabIndex = 14
        Me.NR_TotalWord.Text = "123456"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Appearance.Options.UseTextOptions = True
        Me.LabelControl46.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl46.Location = New System.Drawing.Point(51, 59)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl46.TabIndex = 13
        Me.LabelControl46.Text = "كُل حروف"
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Appearance.Options.UseTextOptions = True
        Me.LabelControl47.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl47.Location = New System.Drawing.Point(51, 32)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl47.TabIndex = 12
        Me.LabelControl47.Text = "كُل الفاظ"
        '
        'NR_TotalAyat
        '
        Me.NR_TotalAyat.Appearance.Options.UseTextOptions = True
        Me.NR_TotalAyat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NR_TotalAyat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NR_TotalAyat.Location = New System.Drawing.Point(5, 9)
        Me.NR_TotalAyat.Name = "NR_TotalAyat"
        Me.NR_TotalAyat.Size = New System.Drawing.Size(39, 13)
        Me.NR_TotalAyat.TabIndex = 10
        Me.NR_TotalAyat.Text = "123456"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Appearance.Options.UseTextOptions = True
        Me.LabelControl51.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl51.Location = New System.Drawing.Point(51, 5)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl51.TabIndex = 6
        Me.LabelControl51.Text = "كُل آیات"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.N_RukooNo)
        Me.PanelControl3.Controls.Add(Me.LabelControl55)
        Me.PanelControl3.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(134, 35)
        Me.PanelControl3.TabIndex = 12
        '
        'N_RukooNo
        '
        Me.N_RukooNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_RukooNo.Location = New System.Drawing.Point(5, 7)
        Me.N_RukooNo.Name = "N_RukooNo"
        Me.N_RukooNo.Properties.AllowFocused = False
        Me.N_RukooNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Contents", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.N_RukooNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.N_RukooNo.Size = New System.Drawing.Size(45, 20)
        Me.N_RukooNo.TabIndex = 11
        Me.N_RukooNo.TabStop = False
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Appearance.Options.UseTextOptions = True
        Me.LabelControl55.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl55.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl55.Location = New System.Drawing.Point(51, 7)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl55.TabIndex = 6
        Me.LabelControl55.Text = "ركوع نمبر"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.AutoScroll = True
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton6)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl4)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl9)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(157, 222)
        Me.XtraTabPage3.Text = "Ayat"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(3, 244)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton6.TabIndex = 16
        Me.SimpleButton6.Text = "More..."
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.NA_TotalOther)
        Me.PanelControl4.Controls.Add(Me.LabelControl50)
        Me.PanelControl4.Controls.Add(Me.NA_TotalNumber)
        Me.PanelControl4.Controls.Add(Me.NA_TotalAlamat)
        Me.PanelControl4.Controls.Add(Me.LabelControl56)
        Me.PanelControl4.Controls.Add(Me.LabelControl57)
        Me.PanelControl4.Controls.Add(Me.NA_TotalTM)
        Me.PanelControl4.Controls.Add(Me.NA_TotalAerab)
        Me.PanelControl4.Controls.Add(Me.LabelControl60)
        Me.PanelControl4.Controls.Add(Me.LabelControl61)
        Me.PanelControl4.Controls.Add(Me.NA_TotalChar)
        Me.PanelControl4.Controls.Add(Me.NA_TotalWord)
        Me.PanelControl4.Controls.Add(Me.LabelControl64)
        Me.PanelControl4.Controls.Add(Me.LabelControl65)
        Me.PanelControl4.Location = New System.Drawing.Point(3, 45)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(134, 193)
        Me.PanelControl4.TabIndex = 15
        '
        'NA_TotalOther
        '
        Me.NA_TotalOther.Appearance.Options.UseTextOptions = True
        Me.NA_TotalOther.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NA_TotalOther.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NA_TotalOther.Location = New System.Drawing.Point(5, 171)
        Me.NA_TotalOther.Name = "NA_TotalOther"
        Me.NA_TotalOther.Size = New System.Drawing.Size(39, 13)
        Me.NA_TotalOther.TabIndex = 25
        Me.NA_TotalOther.Text = "123456"
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Appearance.Options.UseTextOptions = True
        Me.LabelControl50.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl50.Location = New System.Drawing.Point(51, 167)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl50.TabIndex = 24
        Me.LabelControl50.Text = "كُل دیگر"
        '
        'NA_TotalNumber
        '
        Me.NA_TotalNumber.Appearance.Options.UseTextOptions = True
        Me.NA_TotalNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NA_TotalNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NA_TotalNumber.Location = New System.Drawing.Point(5, 144)
        Me.NA_TotalNumber.Name = "NA_TotalNumber"
        Me.NA_TotalNumber.Size = New System.Drawing.Size(39, 13)
        Me.NA_TotalNumber.TabIndex = 23
        Me.NA_TotalNumber.Text = "123456"
        '
        'NA_TotalAlamat
        '
        Me.NA_TotalAlamat.Appearance.Options.UseTextOptions = True
        Me.NA_TotalAlamat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NA_TotalAlamat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NA_TotalAlamat.Location = New System.Drawing.Point(5, 117)
        Me.NA_TotalAlamat.Name = "NA_TotalAlamat"
        Me.NA_TotalAlamat.Size = New System.Drawing.Size(39, 13)
        Me.NA_TotalAlamat.TabIndex = 22
        Me.NA_TotalAlamat.Text = "123456"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Appearance.Options.UseTextOptions = True
        Me.LabelControl56.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl56.Location = New System.Drawing.Point(51, 140)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl56.TabIndex = 21
        Me.LabelControl56.Text = "كُل نمبرز"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Appearance.Options.UseTextOptions = True
        Me.LabelControl57.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl57.Location = New System.Drawing.Point(51, 113)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl57.TabIndex = 20
        Me.LabelControl57.Text = "كُل علامات"
        '
        'NA_TotalTM
        '
        Me.NA_TotalTM.Appearance.Options.UseTextOptions = True
        Me.NA_TotalTM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NA_TotalTM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NA_TotalTM.Location = New System.Drawing.Point(5, 90)
        Me.NA_TotalTM.Name = "NA_TotalTM"
        Me.NA_TotalTM.Size = New System.Drawing.Size(39, 13)
        Me.NA_TotalTM.TabIndex = 19
        Me.NA_TotalTM.Text = "123456"
        '
        'NA_TotalAerab
        '
        Me.NA_TotalAerab.Appearance.Options.UseTextOptions = True
        Me.NA_TotalAerab.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NA_TotalAerab.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NA_TotalAerab.Location = New System.Drawing.Point(5, 63)
        Me.NA_TotalAerab.Name = "NA_TotalAerab"
        Me.NA_TotalAerab.Size = New System.Drawing.Size(39, 13)
        Me.NA_TotalAerab.TabIndex = 18
        Me.NA_TotalAerab.Text = "123456"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Appearance.Options.UseTextOptions = True
        Me.LabelControl60.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl60.Location = New System.Drawing.Point(51, 86)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl60.TabIndex = 17
        Me.LabelControl60.Text = "كُل تشدید و مدّ"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Appearance.Options.UseTextOptions = True
        Me.LabelControl61.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl61.Location = New System.Drawing.Point(51, 59)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl61.TabIndex = 16
        Me.LabelControl61.Text = "كُل اعراب"
        '
        'NA_TotalChar
        '
        Me.NA_TotalChar.Appearance.Options.UseTextOptions = True
        Me.NA_TotalChar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    End Sub
End Class
