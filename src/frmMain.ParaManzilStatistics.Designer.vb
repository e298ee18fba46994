Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'NA_TotalChar
        '
        Me.NA_TotalChar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NA_TotalChar.Location = New System.Drawing.Point(5, 36)
        Me.NA_TotalChar.Name = "NA_TotalChar"
        Me.NA_TotalChar.Size = New System.Drawing.Size(39, 13)
        Me.NA_TotalChar.TabIndex = 15
        Me.NA_TotalChar.Text = "123456"
        '
        'NA_TotalWord
        '
        Me.NA_TotalWord.Appearance.Options.UseTextOptions = True
        Me.NA_TotalWord.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NA_TotalWord.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NA_TotalWord.Location = New System.Drawing.Point(5, 9)
        Me.NA_TotalWord.Name = "NA_TotalWord"
        Me.NA_TotalWord.Size = New System.Drawing.Size(39, 13)
        Me.NA_TotalWord.TabIndex = 14
        Me.NA_TotalWord.Text = "123456"
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.Appearance.Options.UseTextOptions = True
        Me.LabelControl64.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl64.Location = New System.Drawing.Point(51, 32)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl64.TabIndex = 13
        Me.LabelControl64.Text = "كُل حروف"
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl65.Appearance.Options.UseFont = True
        Me.LabelControl65.Appearance.Options.UseTextOptions = True
        Me.LabelControl65.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl65.Location = New System.Drawing.Point(51, 5)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl65.TabIndex = 12
        Me.LabelControl65.Text = "كُل الفاظ"
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.N_AyatNo)
        Me.PanelControl9.Controls.Add(Me.LabelControl69)
        Me.PanelControl9.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(134, 35)
        Me.PanelControl9.TabIndex = 14
        '
        'N_AyatNo
        '
        Me.N_AyatNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_AyatNo.Location = New System.Drawing.Point(5, 7)
        Me.N_AyatNo.Name = "N_AyatNo"
        Me.N_AyatNo.Properties.AllowFocused = False
        Me.N_AyatNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Contents", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.N_AyatNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.N_AyatNo.Size = New System.Drawing.Size(45, 20)
        Me.N_AyatNo.TabIndex = 11
        Me.N_AyatNo.TabStop = False
        '
        'LabelControl69
        '
        Me.LabelControl69.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl69.Appearance.Options.UseFont = True
        Me.LabelControl69.Appearance.Options.UseTextOptions = True
        Me.LabelControl69.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl69.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl69.Location = New System.Drawing.Point(51, 7)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl69.TabIndex = 6
        Me.LabelControl69.Text = "آیت نمبر"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.AutoScroll = True
        Me.XtraTabPage4.Controls.Add(Me.SimpleButton5)
        Me.XtraTabPage4.Controls.Add(Me.PanelControl14)
        Me.XtraTabPage4.Controls.Add(Me.PanelControl10)
        Me.XtraTabPage4.Controls.Add(Me.PanelControl11)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(157, 222)
        Me.XtraTabPage4.Text = "Parah"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(3, 313)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton5.TabIndex = 17
        Me.SimpleButton5.Text = "More..."
        '
        'PanelControl14
        '
        Me.PanelControl14.Controls.Add(Me.N_ParaName)
        Me.PanelControl14.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Size = New System.Drawing.Size(134, 35)
        Me.PanelControl14.TabIndex = 16
        '
        'N_ParaName
        '
        Me.N_ParaName.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_ParaName.Appearance.Options.UseFont = True
        Me.N_ParaName.Appearance.Options.UseTextOptions = True
        Me.N_ParaName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.N_ParaName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.N_ParaName.Location = New System.Drawing.Point(5, 7)
        Me.N_ParaName.Name = "N_ParaName"
        Me.N_ParaName.Size = New System.Drawing.Size(124, 23)
        Me.N_ParaName.TabIndex = 6
        Me.N_ParaName.Text = "الم"
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.NP_TotalOther)
        Me.PanelControl10.Controls.Add(Me.LabelControl67)
        Me.PanelControl10.Controls.Add(Me.NP_TotalNumber)
        Me.PanelControl10.Controls.Add(Me.NP_TotalAlamat)
        Me.PanelControl10.Controls.Add(Me.LabelControl72)
        Me.PanelControl10.Controls.Add(Me.LabelControl73)
        Me.PanelControl10.Controls.Add(Me.NP_TotalTM)
        Me.PanelControl10.Controls.Add(Me.NP_TotalAerab)
        Me.PanelControl10.Controls.Add(Me.LabelControl76)
        Me.PanelControl10.Controls.Add(Me.LabelControl77)
        Me.PanelControl10.Controls.Add(Me.NP_TotalChar)
        Me.PanelControl10.Controls.Add(Me.NP_TotalWord)
        Me.PanelControl10.Controls.Add(Me.LabelControl80)
        Me.PanelControl10.Controls.Add(Me.LabelControl81)
        Me.PanelControl10.Controls.Add(Me.NP_TotalAyat)
        Me.PanelControl10.Controls.Add(Me.LabelControl83)
        Me.PanelControl10.Location = New System.Drawing.Point(3, 86)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(134, 221)
        Me.PanelControl10.TabIndex = 15
        '
        'NP_TotalOther
        '
        Me.NP_TotalOther.Appearance.Options.UseTextOptions = True
        Me.NP_TotalOther.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalOther.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalOther.Location = New System.Drawing.Point(5, 198)
        Me.NP_TotalOther.Name = "NP_TotalOther"
        Me.NP_TotalOther.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalOther.TabIndex = 25
        Me.NP_TotalOther.Text = "123456"
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.Appearance.Options.UseTextOptions = True
        Me.LabelControl67.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl67.Location = New System.Drawing.Point(51, 194)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl67.TabIndex = 24
        Me.LabelControl67.Text = "كُل دیگر"
        '
        'NP_TotalNumber
        '
        Me.NP_TotalNumber.Appearance.Options.UseTextOptions = True
        Me.NP_TotalNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalNumber.Location = New System.Drawing.Point(5, 171)
        Me.NP_TotalNumber.Name = "NP_TotalNumber"
        Me.NP_TotalNumber.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalNumber.TabIndex = 23
        Me.NP_TotalNumber.Text = "123456"
        '
        'NP_TotalAlamat
        '
        Me.NP_TotalAlamat.Appearance.Options.UseTextOptions = True
        Me.NP_TotalAlamat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalAlamat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalAlamat.Location = New System.Drawing.Point(5, 144)
        Me.NP_TotalAlamat.Name = "NP_TotalAlamat"
        Me.NP_TotalAlamat.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalAlamat.TabIndex = 22
        Me.NP_TotalAlamat.Text = "123456"
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.Appearance.Options.UseTextOptions = True
        Me.LabelControl72.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl72.Location = New System.Drawing.Point(51, 167)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl72.TabIndex = 21
        Me.LabelControl72.Text = "كُل نمبرز"
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Appearance.Options.UseTextOptions = True
        Me.LabelControl73.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl73.Location = New System.Drawing.Point(51, 140)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl73.TabIndex = 20
        Me.LabelControl73.Text = "كُل علامات"
        '
        'NP_TotalTM
        '
        Me.NP_TotalTM.Appearance.Options.UseTextOptions = True
        Me.NP_TotalTM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalTM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalTM.Location = New System.Drawing.Point(5, 117)
        Me.NP_TotalTM.Name = "NP_TotalTM"
        Me.NP_TotalTM.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalTM.TabIndex = 19
        Me.NP_TotalTM.Text = "123456"
        '
        'NP_TotalAerab
        '
        Me.NP_TotalAerab.Appearance.Options.UseTextOptions = True
        Me.NP_TotalAerab.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalAerab.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalAerab.Location = New System.Drawing.Point(5, 90)
        Me.NP_TotalAerab.Name = "NP_TotalAerab"
        Me.NP_TotalAerab.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalAerab.TabIndex = 18
        Me.NP_TotalAerab.Text = "123456"
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.Appearance.Options.UseTextOptions = True
        Me.LabelControl76.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl76.Location = New System.Drawing.Point(51, 113)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl76.TabIndex = 17
        Me.LabelControl76.Text = "كُل تشدید و مدّ"
        '
        'LabelControl77
        '
        Me.LabelControl77.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.Appearance.Options.UseTextOptions = True
        Me.LabelControl77.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl77.Location = New System.Drawing.Point(51, 86)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl77.TabIndex = 16
        Me.LabelControl77.Text = "كُل اعراب"
        '
        'NP_TotalChar
        '
        Me.NP_TotalChar.Appearance.Options.UseTextOptions = True
        Me.NP_TotalChar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalChar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalChar.Location = New System.Drawing.Point(5, 63)
        Me.NP_TotalChar.Name = "NP_TotalChar"
        Me.NP_TotalChar.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalChar.TabIndex = 15
        Me.NP_TotalChar.Text = "123456"
        '
        'NP_TotalWord
        '
        Me.NP_TotalWord.Appearance.Options.UseTextOptions = True
        Me.NP_TotalWord.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalWord.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalWord.Location = New System.Drawing.Point(5, 36)
        Me.NP_TotalWord.Name = "NP_TotalWord"
        Me.NP_TotalWord.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalWord.TabIndex = 14
        Me.NP_TotalWord.Text = "123456"
        '
        'LabelControl80
        '
        Me.LabelControl80.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl80.Appearance.Options.UseFont = True
        Me.LabelControl80.Appearance.Options.UseTextOptions = True
        Me.LabelControl80.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl80.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl80.Location = New System.Drawing.Point(51, 59)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl80.TabIndex = 13
        Me.LabelControl80.Text = "كُل حروف"
        '
        'LabelControl81
        '
        Me.LabelControl81.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl81.Appearance.Options.UseFont = True
        Me.LabelControl81.Appearance.Options.UseTextOptions = True
        Me.LabelControl81.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl81.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl81.Location = New System.Drawing.Point(51, 32)
        Me.LabelControl81.Name = "LabelControl81"
        Me.LabelControl81.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl81.TabIndex = 12
        Me.LabelControl81.Text = "كُل الفاظ"
        '
        'NP_TotalAyat
        '
        Me.NP_TotalAyat.Appearance.Options.UseTextOptions = True
        Me.NP_TotalAyat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NP_TotalAyat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NP_TotalAyat.Location = New System.Drawing.Point(5, 9)
        Me.NP_TotalAyat.Name = "NP_TotalAyat"
        Me.NP_TotalAyat.Size = New System.Drawing.Size(39, 13)
        Me.NP_TotalAyat.TabIndex = 10
        Me.NP_TotalAyat.Text = "123456"
        '
        'LabelControl83
        '
        Me.LabelControl83.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl83.Appearance.Options.UseFont = True
        Me.LabelControl83.Appearance.Options.UseTextOptions = True
        Me.LabelControl83.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl83.Location = New System.Drawing.Point(51, 5)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl83.TabIndex = 6
        Me.LabelControl83.Text = "كُل آیات"
        '
        'PanelControl11
        '
        Me.PanelControl11.Controls.Add(Me.N_ParaNo)
        Me.PanelControl11.Controls.Add(Me.LabelControl85)
        Me.PanelControl11.Location = New System.Drawing.Point(3, 44)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(134, 35)
        Me.PanelControl11.TabIndex = 14
        '
        'N_ParaNo
        '
        Me.N_ParaNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_ParaNo.Location = New System.Drawing.Point(5, 7)
        Me.N_ParaNo.Name = "N_ParaNo"
        Me.N_ParaNo.Properties.AllowFocused = False
        Me.N_ParaNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Contents", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.N_ParaNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.N_ParaNo.Size = New System.Drawing.Size(45, 20)
        Me.N_ParaNo.TabIndex = 11
        Me.N_ParaNo.TabStop = False
        '
        'LabelControl85
        '
        Me.LabelControl85.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl85.Appearance.Options.UseFont = True
        Me.LabelControl85.Appearance.Options.UseTextOptions = True
        Me.LabelControl85.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl85.Location = New System.Drawing.Point(51, 7)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl85.TabIndex = 6
        Me.LabelControl85.Text = "پاره نمبر"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.AutoScroll = True
        Me.XtraTabPage5.Controls.Add(Me.SimpleButton4)
        Me.XtraTabPage5.Controls.Add(Me.PanelControl13)
        Me.XtraTabPage5.Controls.Add(Me.PanelControl12)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(157, 222)
        Me.XtraTabPage5.Text = "Manzil"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(3, 329)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton4.TabIndex = 17
        Me.SimpleButton4.Text = "More..."
        '
        'PanelControl13
        '
        Me.PanelControl13.Controls.Add(Me.NM_TotalSura)
        Me.PanelControl13.Controls.Add(Me.LabelControl107)
        Me.PanelControl13.Controls.Add(Me.NM_TotalOther)
        Me.PanelControl13.Controls.Add(Me.LabelControl89)
        Me.PanelControl13.Controls.Add(Me.NM_TotalNumber)
        Me.PanelControl13.Controls.Add(Me.NM_TotalAlamat)
        Me.PanelControl13.Controls.Add(Me.LabelControl92)
        Me.PanelControl13.Controls.Add(Me.LabelControl93)
        Me.PanelControl13.Controls.Add(Me.NM_TotalTM)
        Me.PanelControl13.Controls.Add(Me.NM_TotalAerab)
        Me.PanelControl13.Controls.Add(Me.LabelControl96)
        Me.PanelControl13.Controls.Add(Me.LabelControl97)
        Me.PanelControl13.Controls.Add(Me.NM_TotalChar)
        Me.PanelControl13.Controls.Add(Me.NM_TotalWord)
        Me.PanelControl13.Controls.Add(Me.LabelControl100)
        Me.PanelControl13.Controls.Add(Me.LabelControl101)
        Me.PanelControl13.Controls.Add(Me.NM_TotalAyat)
        Me.PanelControl13.Controls.Add(Me.NM_TotalRukoo)
        Me.PanelControl13.Controls.Add(Me.LabelControl104)
        Me.PanelControl13.Controls.Add(Me.LabelControl105)
        Me.PanelControl13.Location = New System.Drawing.Point(3, 45)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(134, 278)
        Me.PanelControl13.TabIndex = 16
        '
        'NM_TotalSura
        '
        Me.NM_TotalSura.Appearance.Options.UseTextOptions = True
        Me.NM_TotalSura.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalSura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalSura.Location = New System.Drawing.Point(5, 9)
        Me.NM_TotalSura.Name = "NM_TotalSura"
        Me.NM_TotalSura.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalSura.TabIndex = 27
        Me.NM_TotalSura.Text = "123456"
        '
        'LabelControl107
        '
        Me.LabelControl107.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl107.Appearance.Options.UseFont = True
        Me.LabelControl107.Appearance.Options.UseTextOptions = True
        Me.LabelControl107.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl107.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl107.Location = New System.Drawing.Point(51, 5)
        Me.LabelControl107.Name = "LabelControl107"
        Me.LabelControl107.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl107.TabIndex = 26
        Me.LabelControl107.Text = "كُل سوره"
        '
        'NM_TotalOther
        '
        Me.NM_TotalOther.Appearance.Options.UseTextOptions = True
        Me.NM_TotalOther.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalOther.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalOther.Location = New System.Drawing.Point(5, 252)
        Me.NM_TotalOther.Name = "NM_TotalOther"
        Me.NM_TotalOther.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalOther.TabIndex = 25
        Me.NM_TotalOther.Text = "123456"
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.Appearance.Options.UseTextOptions = True
        Me.LabelControl89.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl89.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl89.Location = New System.Drawing.Point(51, 248)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl89.TabIndex = 24
        Me.LabelControl89.Text = "كُل دیگر"
        '
        'NM_TotalNumber
        '
        Me.NM_TotalNumber.Appearance.Options.UseTextOptions = True
        Me.NM_TotalNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalNumber.Location = New System.Drawing.Point(5, 225)
        Me.NM_TotalNumber.Name = "NM_TotalNumber"
        Me.NM_TotalNumber.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalNumber.TabIndex = 23
        Me.NM_TotalNumber.Text = "123456"
        '
        'NM_TotalAlamat
        '
        Me.NM_TotalAlamat.Appearance.Options.UseTextOptions = True
        Me.NM_TotalAlamat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalAlamat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalAlamat.Location = New System.Drawing.Point(5, 198)
        Me.NM_TotalAlamat.Name = "NM_TotalAlamat"
        Me.NM_TotalAlamat.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalAlamat.TabIndex = 22
        Me.NM_TotalAlamat.Text = "123456"
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.Appearance.Options.UseTextOptions = True
        Me.LabelControl92.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl92.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl92.Location = New System.Drawing.Point(51, 221)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl92.TabIndex = 21
        Me.LabelControl92.Text = "كُل نمبرز"
        '
        'LabelControl93
        '
        Me.LabelControl93.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl93.Appearance.Options.UseFont = True
        Me.LabelControl93.Appearance.Options.UseTextOptions = True
        Me.LabelControl93.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl93.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl93.Location = New System.Drawing.Point(51, 194)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl93.TabIndex = 20
        Me.LabelControl93.Text = "كُل علامات"
        '
        'NM_TotalTM
        '
        Me.NM_TotalTM.Appearance.Options.UseTextOptions = True
        Me.NM_TotalTM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalTM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalTM.Location = New System.Drawing.Point(5, 171)
        Me.NM_TotalTM.Name = "NM_TotalTM"
        Me.NM_TotalTM.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalTM.TabIndex = 19
        Me.NM_TotalTM.Text = "123456"
        '
        'NM_TotalAerab
        '
        Me.NM_TotalAerab.Appearance.Options.UseTextOptions = True
        Me.NM_TotalAerab.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalAerab.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalAerab.Location = New System.Drawing.Point(5, 144)
        Me.NM_TotalAerab.Name = "NM_TotalAerab"
        Me.NM_TotalAerab.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalAerab.TabIndex = 18
        Me.NM_TotalAerab.Text = "123456"
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Appearance.Options.UseTextOptions = True
        Me.LabelControl96.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl96.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl96.Location = New System.Drawing.Point(51, 167)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl96.TabIndex = 17
        Me.LabelControl96.Text = "كُل تشدید و مدّ"
        '
        'LabelControl97
        '
        Me.LabelControl97.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl97.Appearance.Options.UseFont = True
        Me.LabelControl97.Appearance.Options.UseTextOptions = True
        Me.LabelControl97.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl97.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl97.Location = New System.Drawing.Point(51, 140)
        Me.LabelControl97.Name = "LabelControl97"
        Me.LabelControl97.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl97.TabIndex = 16
        Me.LabelControl97.Text = "كُل اعراب"
        '
        'NM_TotalChar
        '
        Me.NM_TotalChar.Appearance.Options.UseTextOptions = True
        Me.NM_TotalChar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalChar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalChar.Location = New System.Drawing.Point(5, 117)
        Me.NM_TotalChar.Name = "NM_TotalChar"
        Me.NM_TotalChar.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalChar.TabIndex = 15
        Me.NM_TotalChar.Text = "123456"
        '
        'NM_TotalWord
        '
        Me.NM_TotalWord.Appearance.Options.UseTextOptions = True
        Me.NM_TotalWord.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalWord.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalWord.Location = New System.Drawing.Point(5, 90)
        Me.NM_TotalWord.Name = "NM_TotalWord"
        Me.NM_TotalWord.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalWord.TabIndex = 14
        Me.NM_TotalWord.Text = "123456"
        '
        'LabelControl100
        '
        Me.LabelControl100.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl100.Appearance.Options.UseFont = True
        Me.LabelControl100.Appearance.Options.UseTextOptions = True
        Me.LabelControl100.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl100.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl100.Location = New System.Drawing.Point(51, 113)
        Me.LabelControl100.Name = "LabelControl100"
        Me.LabelControl100.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl100.TabIndex = 13
        Me.LabelControl100.Text = "كُل حروف"
        '
        'LabelControl101
        '
        Me.LabelControl101.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl101.Appearance.Options.UseFont = True
        Me.LabelControl101.Appearance.Options.UseTextOptions = True
        Me.LabelControl101.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl101.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl101.Location = New System.Drawing.Point(51, 86)
        Me.LabelControl101.Name = "LabelControl101"
        Me.LabelControl101.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl101.TabIndex = 12
        Me.LabelControl101.Text = "كُل الفاظ"
        '
        'NM_TotalAyat
        '
        Me.NM_TotalAyat.Appearance.Options.UseTextOptions = True
        Me.NM_TotalAyat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalAyat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalAyat.Location = New System.Drawing.Point(5, 63)
        Me.NM_TotalAyat.Name = "NM_TotalAyat"
        Me.NM_TotalAyat.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalAyat.TabIndex = 11
        Me.NM_TotalAyat.Text = "123456"
        '
        'NM_TotalRukoo
        '
        Me.NM_TotalRukoo.Appearance.Options.UseTextOptions = True
        Me.NM_TotalRukoo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NM_TotalRukoo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NM_TotalRukoo.Location = New System.Drawing.Point(5, 36)
        Me.NM_TotalRukoo.Name = "NM_TotalRukoo"
        Me.NM_TotalRukoo.Size = New System.Drawing.Size(39, 13)
        Me.NM_TotalRukoo.TabIndex = 10
        Me.NM_TotalRukoo.Text = "123456"
        '
        'LabelControl104
        '
        Me.LabelControl104.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl104.Appearance.Options.UseFont = True
        Me.LabelControl104.Appearance.Options.UseTextOptions = True
        Me.LabelControl104.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl104.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl104.Location = New System.Drawing.Point(51, 59)
        Me.LabelControl104.Name = "LabelControl104"
        Me.LabelControl104.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl104.TabIndex = 9
        Me.LabelControl104.Text = "كُل آیات"
        '
        'LabelControl105
        '
        Me.LabelControl105.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.Appearance.Options.UseTextOptions = True
        Me.LabelControl105.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl105.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl105.Location = New System.Drawing.Point(51, 32)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl105.TabIndex = 6
        Me.LabelControl105.Text = "كُل ركوع"
        '
        'PanelControl12
        '
        Me.PanelControl12.Controls.Add(Me.N_ManzilNo)
        Me.PanelControl12.Controls.Add(Me.LabelControl87)
        Me.PanelControl12.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Size = New System.Drawing.Size(134, 35)
        Me.PanelControl12.TabIndex = 15
        '
        'N_ManzilNo
        '
        Me.N_ManzilNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_ManzilNo.Location = New System.Drawing.Point(5, 7)
        Me.N_ManzilNo.Name = "N_ManzilNo"
        Me.N_ManzilNo.Properties.AllowFocused = False
        Me.N_ManzilNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Contents", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.N_ManzilNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.N_ManzilNo.Size = New System.Drawing.Size(45, 20)
        Me.N_ManzilNo.TabIndex = 11
        Me.N_ManzilNo.TabStop = False
        '
        'LabelControl87
        '
        Me.LabelControl87.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl87.Appearance.Options.UseFont = True
        Me.LabelControl87.Appearance.Options.UseTextOptions = True
    End Sub

End Class
