Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'LabelControl87
        '
        Me.LabelControl87.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl87.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl87.Location = New System.Drawing.Point(51, 7)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl87.TabIndex = 6
        Me.LabelControl87.Text = "منزل نمبر"
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.AutoScroll = True
        Me.XtraTabPage6.Controls.Add(Me.SimpleButton3)
        Me.XtraTabPage6.Controls.Add(Me.PanelControl18)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(157, 222)
        Me.XtraTabPage6.Text = "Full Qur'an"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(3, 335)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton3.TabIndex = 15
        Me.SimpleButton3.Text = "More..."
        '
        'PanelControl18
        '
        Me.PanelControl18.Controls.Add(Me.FQ_TotalSura)
        Me.PanelControl18.Controls.Add(Me.LabelControl24)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalPara)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalManzil)
        Me.PanelControl18.Controls.Add(Me.LabelControl63)
        Me.PanelControl18.Controls.Add(Me.LabelControl66)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalOther)
        Me.PanelControl18.Controls.Add(Me.LabelControl30)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalNumber)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalAlamat)
        Me.PanelControl18.Controls.Add(Me.LabelControl33)
        Me.PanelControl18.Controls.Add(Me.LabelControl34)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalTM)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalAerab)
        Me.PanelControl18.Controls.Add(Me.LabelControl40)
        Me.PanelControl18.Controls.Add(Me.LabelControl41)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalChar)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalWord)
        Me.PanelControl18.Controls.Add(Me.LabelControl48)
        Me.PanelControl18.Controls.Add(Me.LabelControl49)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalRukoo)
        Me.PanelControl18.Controls.Add(Me.FQ_TotalAyat)
        Me.PanelControl18.Controls.Add(Me.LabelControl54)
        Me.PanelControl18.Controls.Add(Me.LabelControl58)
        Me.PanelControl18.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl18.Name = "PanelControl18"
        Me.PanelControl18.Size = New System.Drawing.Size(134, 326)
        Me.PanelControl18.TabIndex = 14
        '
        'FQ_TotalSura
        '
        Me.FQ_TotalSura.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalSura.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalSura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalSura.Location = New System.Drawing.Point(5, 62)
        Me.FQ_TotalSura.Name = "FQ_TotalSura"
        Me.FQ_TotalSura.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalSura.TabIndex = 31
        Me.FQ_TotalSura.Text = "123456"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseTextOptions = True
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Location = New System.Drawing.Point(51, 58)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl24.TabIndex = 30
        Me.LabelControl24.Text = "كُل سورہ"
        '
        'FQ_TotalPara
        '
        Me.FQ_TotalPara.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalPara.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalPara.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalPara.Location = New System.Drawing.Point(5, 35)
        Me.FQ_TotalPara.Name = "FQ_TotalPara"
        Me.FQ_TotalPara.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalPara.TabIndex = 29
        Me.FQ_TotalPara.Text = "123456"
        '
        'FQ_TotalManzil
        '
        Me.FQ_TotalManzil.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalManzil.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalManzil.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalManzil.Location = New System.Drawing.Point(5, 8)
        Me.FQ_TotalManzil.Name = "FQ_TotalManzil"
        Me.FQ_TotalManzil.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalManzil.TabIndex = 28
        Me.FQ_TotalManzil.Text = "123456"
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Appearance.Options.UseTextOptions = True
        Me.LabelControl63.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl63.Location = New System.Drawing.Point(51, 31)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl63.TabIndex = 27
        Me.LabelControl63.Text = "كُل پارہ"
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.Appearance.Options.UseTextOptions = True
        Me.LabelControl66.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl66.Location = New System.Drawing.Point(51, 4)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl66.TabIndex = 26
        Me.LabelControl66.Text = "كُل منزل"
        '
        'FQ_TotalOther
        '
        Me.FQ_TotalOther.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalOther.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalOther.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalOther.Location = New System.Drawing.Point(5, 305)
        Me.FQ_TotalOther.Name = "FQ_TotalOther"
        Me.FQ_TotalOther.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalOther.TabIndex = 25
        Me.FQ_TotalOther.Text = "123456"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Appearance.Options.UseTextOptions = True
        Me.LabelControl30.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(51, 301)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl30.TabIndex = 24
        Me.LabelControl30.Text = "كُل دیگر"
        '
        'FQ_TotalNumber
        '
        Me.FQ_TotalNumber.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalNumber.Location = New System.Drawing.Point(5, 278)
        Me.FQ_TotalNumber.Name = "FQ_TotalNumber"
        Me.FQ_TotalNumber.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalNumber.TabIndex = 23
        Me.FQ_TotalNumber.Text = "123456"
        '
        'FQ_TotalAlamat
        '
        Me.FQ_TotalAlamat.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalAlamat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalAlamat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalAlamat.Location = New System.Drawing.Point(5, 251)
        Me.FQ_TotalAlamat.Name = "FQ_TotalAlamat"
        Me.FQ_TotalAlamat.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalAlamat.TabIndex = 22
        Me.FQ_TotalAlamat.Text = "123456"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Appearance.Options.UseTextOptions = True
        Me.LabelControl33.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl33.Location = New System.Drawing.Point(51, 274)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl33.TabIndex = 21
        Me.LabelControl33.Text = "كُل نمبرز"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Appearance.Options.UseTextOptions = True
        Me.LabelControl34.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl34.Location = New System.Drawing.Point(51, 247)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl34.TabIndex = 20
        Me.LabelControl34.Text = "كُل علامات"
        '
        'FQ_TotalTM
        '
        Me.FQ_TotalTM.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalTM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalTM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalTM.Location = New System.Drawing.Point(5, 224)
        Me.FQ_TotalTM.Name = "FQ_TotalTM"
        Me.FQ_TotalTM.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalTM.TabIndex = 19
        Me.FQ_TotalTM.Text = "123456"
        '
        'FQ_TotalAerab
        '
        Me.FQ_TotalAerab.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalAerab.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalAerab.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalAerab.Location = New System.Drawing.Point(5, 197)
        Me.FQ_TotalAerab.Name = "FQ_TotalAerab"
        Me.FQ_TotalAerab.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalAerab.TabIndex = 18
        Me.FQ_TotalAerab.Text = "123456"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Appearance.Options.UseTextOptions = True
        Me.LabelControl40.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl40.Location = New System.Drawing.Point(51, 220)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl40.TabIndex = 17
        Me.LabelControl40.Text = "كُل تشدید و مدّ"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Appearance.Options.UseTextOptions = True
        Me.LabelControl41.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl41.Location = New System.Drawing.Point(51, 193)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl41.TabIndex = 16
        Me.LabelControl41.Text = "كُل اعراب"
        '
        'FQ_TotalChar
        '
        Me.FQ_TotalChar.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalChar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalChar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalChar.Location = New System.Drawing.Point(5, 170)
        Me.FQ_TotalChar.Name = "FQ_TotalChar"
        Me.FQ_TotalChar.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalChar.TabIndex = 15
        Me.FQ_TotalChar.Text = "123456"
        '
        'FQ_TotalWord
        '
        Me.FQ_TotalWord.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalWord.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalWord.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalWord.Location = New System.Drawing.Point(5, 143)
        Me.FQ_TotalWord.Name = "FQ_TotalWord"
        Me.FQ_TotalWord.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalWord.TabIndex = 14
        Me.FQ_TotalWord.Text = "123456"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Appearance.Options.UseTextOptions = True
        Me.LabelControl48.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl48.Location = New System.Drawing.Point(51, 166)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl48.TabIndex = 13
        Me.LabelControl48.Text = "كُل حروف"
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Appearance.Options.UseTextOptions = True
        Me.LabelControl49.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl49.Location = New System.Drawing.Point(51, 139)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl49.TabIndex = 12
        Me.LabelControl49.Text = "كُل الفاظ"
        '
        'FQ_TotalRukoo
        '
        Me.FQ_TotalRukoo.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalRukoo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalRukoo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalRukoo.Location = New System.Drawing.Point(5, 116)
        Me.FQ_TotalRukoo.Name = "FQ_TotalRukoo"
        Me.FQ_TotalRukoo.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalRukoo.TabIndex = 11
        Me.FQ_TotalRukoo.Text = "123456"
        '
        'FQ_TotalAyat
        '
        Me.FQ_TotalAyat.Appearance.Options.UseTextOptions = True
        Me.FQ_TotalAyat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FQ_TotalAyat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FQ_TotalAyat.Location = New System.Drawing.Point(5, 89)
        Me.FQ_TotalAyat.Name = "FQ_TotalAyat"
        Me.FQ_TotalAyat.Size = New System.Drawing.Size(39, 13)
        Me.FQ_TotalAyat.TabIndex = 10
        Me.FQ_TotalAyat.Text = "123456"
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.Appearance.Options.UseTextOptions = True
        Me.LabelControl54.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl54.Location = New System.Drawing.Point(51, 112)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl54.TabIndex = 9
        Me.LabelControl54.Text = "كُل ركوع"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Appearance.Options.UseTextOptions = True
        Me.LabelControl58.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl58.Location = New System.Drawing.Point(51, 85)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(78, 23)
        Me.LabelControl58.TabIndex = 6
        Me.LabelControl58.Text = "كُل آیات"
        '
        'DPSajdaAyaat
        '
        Me.DPSajdaAyaat.Controls.Add(Me.ControlContainer3)
        Me.DPSajdaAyaat.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPSajdaAyaat.FloatSize = New System.Drawing.Size(223, 210)
        Me.DPSajdaAyaat.ID = New System.Guid("78104379-7736-45d8-9cae-f43572c0e262")
        Me.DPSajdaAyaat.ImageIndex = 36
        Me.DPSajdaAyaat.Location = New System.Drawing.Point(3, 25)
        Me.DPSajdaAyaat.Name = "DPSajdaAyaat"
        Me.DPSajdaAyaat.Options.ShowCloseButton = False
        Me.DPSajdaAyaat.Size = New System.Drawing.Size(188, 231)
        Me.DPSajdaAyaat.Text = "Sajda Ayaat"
        '
        'ControlContainer3
        '
        Me.ControlContainer3.Controls.Add(Me.SimpleButton1)
        Me.ControlContainer3.Controls.Add(Me.SajdaList)
        Me.ControlContainer3.Controls.Add(Me.LabelControl13)
        Me.ControlContainer3.Controls.Add(Me.LabelControl11)
        Me.ControlContainer3.Controls.Add(Me.LabelControl8)
        Me.ControlContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer3.Name = "ControlContainer3"
        Me.ControlContainer3.Size = New System.Drawing.Size(188, 231)
        Me.ControlContainer3.TabIndex = 0
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.ImageIndex = 24
        Me.SimpleButton1.ImageList = Me.imageCollection2
        Me.SimpleButton1.Location = New System.Drawing.Point(131, 246)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(45, 21)
        Me.SimpleButton1.TabIndex = 11
        Me.SimpleButton1.Text = "Go"
        '
        'SajdaList
        '
        Me.SajdaList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SajdaList.Location = New System.Drawing.Point(44, 246)
        Me.SajdaList.Name = "SajdaList"
        Me.SajdaList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SajdaList.Properties.NullText = "[Select & Click Go]"
        Me.SajdaList.Size = New System.Drawing.Size(81, 20)
        Me.SajdaList.TabIndex = 11
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(6, 250)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl13.TabIndex = 11
        Me.LabelControl13.Text = "Ref. #"
        '
        'LabelControl11
        '
        Me.LabelControl11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(6, 49)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(170, 182)
        Me.LabelControl11.TabIndex = 8
        Me.LabelControl11.Text = "آیاتِ سجدہ كی یہ فہرست محققین كی سہولت كے لیے فراھم كی گئی ہے۔ عوام سے اس كے استع" & _
            "مال میں احتیاط كی گذارش كی جاتی ہے۔"
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(6, 13)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(170, 34)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "انتباھ"
        '
        'DPBookmarks
        '
        Me.DPBookmarks.Controls.Add(Me.ControlContainer4)
        Me.DPBookmarks.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DPBookmarks.FloatSize = New System.Drawing.Size(137, 142)
        Me.DPBookmarks.ID = New System.Guid("5fc66bc5-3f59-40e9-b13e-d21253e075f2")
        Me.DPBookmarks.ImageIndex = 33
        Me.DPBookmarks.Location = New System.Drawing.Point(3, 25)
        Me.DPBookmarks.Name = "DPBookmarks"
        Me.DPBookmarks.Options.ShowCloseButton = False
        Me.DPBookmarks.Size = New System.Drawing.Size(188, 231)
        Me.DPBookmarks.Text = "Bookmarks"
        '
        'ControlContainer4
        '
        Me.ControlContainer4.Controls.Add(Me.bmGo)
        Me.ControlContainer4.Controls.Add(Me.LabelControl16)
        Me.ControlContainer4.Controls.Add(Me.tmpBRef)
        Me.ControlContainer4.Controls.Add(Me.bmList)
        Me.ControlContainer4.Controls.Add(Me.bmAdd)
        Me.ControlContainer4.Controls.Add(Me.bmDelete)
        Me.ControlContainer4.Controls.Add(Me.bmClear)
        Me.ControlContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer4.Name = "ControlContainer4"
        Me.ControlContainer4.Size = New System.Drawing.Size(188, 231)
        Me.ControlContainer4.TabIndex = 0
        '
        'bmGo
        '
        Me.bmGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bmGo.ImageIndex = 24
        Me.bmGo.ImageList = Me.imageCollection2
        Me.bmGo.Location = New System.Drawing.Point(129, 181)
        Me.bmGo.Name = "bmGo"
        Me.bmGo.Size = New System.Drawing.Size(56, 21)
        Me.bmGo.TabIndex = 16
        Me.bmGo.Text = "Go"
        '
        'LabelControl16
        '
        Me.LabelControl16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl16.Location = New System.Drawing.Point(23, 185)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl16.TabIndex = 15
        Me.LabelControl16.Text = "Ref. #"
        '
        'tmpBRef
        '
        Me.tmpBRef.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmpBRef.Enabled = False
        Me.tmpBRef.Location = New System.Drawing.Point(61, 181)
        Me.tmpBRef.Name = "tmpBRef"
        Me.tmpBRef.Properties.Mask.EditMask = "(999)000-0000"
        Me.tmpBRef.Size = New System.Drawing.Size(62, 20)
        Me.tmpBRef.TabIndex = 14
        '
        'bmList
        '
        Me.bmList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bmList.Appearance.Font = New System.Drawing.Font("Al Qalam Quran 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmList.Appearance.Options.UseFont = True
        Me.bmList.ItemHeight = 30
        Me.bmList.Location = New System.Drawing.Point(-1, 0)
        Me.bmList.Name = "bmList"
        Me.bmList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.bmList.Size = New System.Drawing.Size(189, 179)
        Me.bmList.TabIndex = 7
        '
        'bmAdd
        '
        Me.bmAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bmAdd.ImageIndex = 6
        Me.bmAdd.ImageList = Me.imageCollection2
        Me.bmAdd.Location = New System.Drawing.Point(2, 205)
        Me.bmAdd.Name = "bmAdd"
        Me.bmAdd.Size = New System.Drawing.Size(53, 23)
        Me.bmAdd.TabIndex = 2
        Me.bmAdd.Text = "Add"
        '
        'bmDelete
        '
        Me.bmDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bmDelete.ImageIndex = 2
        Me.bmDelete.ImageList = Me.imageCollection2
        Me.bmDelete.Location = New System.Drawing.Point(58, 205)
        Me.bmDelete.Name = "bmDelete"
        Me.bmDelete.Size = New System.Drawing.Size(68, 23)
        Me.bmDelete.TabIndex = 1
        Me.bmDelete.Text = "Remove"
        '
        'bmClear
        '
        Me.bmClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bmClear.ImageIndex = 13
        Me.bmClear.ImageList = Me.imageCollection2
        Me.bmClear.Location = New System.Drawing.Point(129, 205)
        Me.bmClear.Name = "bmClear"
        Me.bmClear.Size = New System.Drawing.Size(57, 23)
        Me.bmClear.TabIndex = 0
        Me.bmClear.Text = "Clear"
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel1.ID = New System.Guid("f969d309-d3e1-4974-b23b-52ddf16e6361")
        Me.DockPanel1.ImageIndex = 44
        Me.DockPanel1.Location = New System.Drawing.Point(3, 25)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Size = New System.Drawing.Size(188, 231)
        Me.DockPanel1.Text = "Default"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.btnBrowse)
        Me.DockPanel1_Container.Controls.Add(Me.AFPath)
        Me.DockPanel1_Container.Controls.Add(Me.DefaAF)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl21)
        Me.DockPanel1_Container.Controls.Add(Me.LabelControl19)
        Me.DockPanel1_Container.Controls.Add(Me.DefaQir)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(188, 231)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'btnBrowse
        '
        Me.btnBrowse.ImageIndex = 7
        Me.btnBrowse.ImageList = Me.imageCollection2
        Me.btnBrowse.Location = New System.Drawing.Point(110, 181)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 26
    End Sub
End Class
