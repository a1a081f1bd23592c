Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    'Form は、Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.txtKanriAdd_1_4 = New System.Windows.Forms.TextBox()
        Me.txtKanriAdd_1_3 = New System.Windows.Forms.TextBox()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.txtKanriAdd_1_2 = New System.Windows.Forms.TextBox()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.txtKanriJimuNo_1 = New System.Windows.Forms.TextBox()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.txtKanriName_1 = New System.Windows.Forms.TextBox()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.txtKanriComp_1 = New System.Windows.Forms.TextBox()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.txtKanriShikakuNo_1 = New System.Windows.Forms.TextBox()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.TabFukuSekou = New System.Windows.Forms.TabPage()
        Me.pnlFukuSekou = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.txtSekouEtc3 = New System.Windows.Forms.TextBox()
        Me.txtSekouEtc2 = New System.Windows.Forms.TextBox()
        Me.txtSekouEtc1 = New System.Windows.Forms.TextBox()
        Me.lblGaiSekouEtc = New System.Windows.Forms.Label()
        Me.lblGaiSekou5 = New System.Windows.Forms.Label()
        Me.lblGaiSekou4 = New System.Windows.Forms.Label()
        Me.lblGaiSekou3 = New System.Windows.Forms.Label()
        Me.lblGaiSekou2 = New System.Windows.Forms.Label()
        Me.lblGaiSekou1 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label508 = New System.Windows.Forms.Label()
        Me.pnlSekou5 = New System.Windows.Forms.Panel()
        Me.cmbSekouKyoka_5 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouTel_5 = New ZALRETRA.TextBoxTelEx()
        Me.cmbSekouAdd_5_1 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouZip_5 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnSekouClear5 = New System.Windows.Forms.Button()
        Me.btnSekouSave5 = New System.Windows.Forms.Button()
        Me.btnSekouRef5 = New System.Windows.Forms.Button()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_5_4 = New System.Windows.Forms.TextBox()
        Me.txtSekouAdd_5_3 = New System.Windows.Forms.TextBox()
        Me.Label422 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_5_2 = New System.Windows.Forms.TextBox()
        Me.Label423 = New System.Windows.Forms.Label()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.txtSekouKyokaNo_5 = New System.Windows.Forms.TextBox()
        Me.Label425 = New System.Windows.Forms.Label()
        Me.Label426 = New System.Windows.Forms.Label()
        Me.Label427 = New System.Windows.Forms.Label()
        Me.txtSekouName_5 = New System.Windows.Forms.TextBox()
        Me.Label428 = New System.Windows.Forms.Label()
        Me.txtSekouComp_5 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label429 = New System.Windows.Forms.Label()
        Me.Label507 = New System.Windows.Forms.Label()
        Me.Label506 = New System.Windows.Forms.Label()
        Me.pnlSekou4 = New System.Windows.Forms.Panel()
        Me.cmbSekouKyoka_4 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouTel_4 = New ZALRETRA.TextBoxTelEx()
        Me.cmbSekouAdd_4_1 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouZip_4 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnSekouClear4 = New System.Windows.Forms.Button()
        Me.btnSekouSave4 = New System.Windows.Forms.Button()
        Me.btnSekouRef4 = New System.Windows.Forms.Button()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_4_4 = New System.Windows.Forms.TextBox()
        Me.txtSekouAdd_4_3 = New System.Windows.Forms.TextBox()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_4_2 = New System.Windows.Forms.TextBox()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.txtSekouKyokaNo_4 = New System.Windows.Forms.TextBox()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.txtSekouName_4 = New System.Windows.Forms.TextBox()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.txtSekouComp_4 = New System.Windows.Forms.TextBox()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.pnlSekou3 = New System.Windows.Forms.Panel()
        Me.cmbSekouKyoka_3 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouTel_3 = New ZALRETRA.TextBoxTelEx()
        Me.cmbSekouAdd_3_1 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouZip_3 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnSekouClear3 = New System.Windows.Forms.Button()
        Me.btnSekouSave3 = New System.Windows.Forms.Button()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.btnSekouRef3 = New System.Windows.Forms.Button()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_3_4 = New System.Windows.Forms.TextBox()
        Me.txtSekouAdd_3_3 = New System.Windows.Forms.TextBox()
        Me.Label398 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_3_2 = New System.Windows.Forms.TextBox()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.txtSekouKyokaNo_3 = New System.Windows.Forms.TextBox()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.txtSekouName_3 = New System.Windows.Forms.TextBox()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.txtSekouComp_3 = New System.Windows.Forms.TextBox()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label505 = New System.Windows.Forms.Label()
        Me.Label504 = New System.Windows.Forms.Label()
        Me.pnlSekou2 = New System.Windows.Forms.Panel()
        Me.cmbSekouKyoka_2 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouTel_2 = New ZALRETRA.TextBoxTelEx()
        Me.cmbSekouAdd_2_1 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouZip_2 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnSekouClear2 = New System.Windows.Forms.Button()
        Me.btnSekouSave2 = New System.Windows.Forms.Button()
        Me.btnSekouRef2 = New System.Windows.Forms.Button()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_2_4 = New System.Windows.Forms.TextBox()
        Me.txtSekouAdd_2_3 = New System.Windows.Forms.TextBox()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_2_2 = New System.Windows.Forms.TextBox()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.txtSekouKyokaNo_2 = New System.Windows.Forms.TextBox()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.txtSekouName_2 = New System.Windows.Forms.TextBox()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.txtSekouComp_2 = New System.Windows.Forms.TextBox()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.pnlSekou1 = New System.Windows.Forms.Panel()
        Me.cmbSekouKyoka_1 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouTel_1 = New ZALRETRA.TextBoxTelEx()
        Me.cmbSekouAdd_1_1 = New ZALRETRA.ComboBoxEx()
        Me.txtSekouZip_1 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnSekouClear1 = New System.Windows.Forms.Button()
        Me.btnSekouSave1 = New System.Windows.Forms.Button()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.btnSekouRef1 = New System.Windows.Forms.Button()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_1_4 = New System.Windows.Forms.TextBox()
        Me.txtSekouAdd_1_3 = New System.Windows.Forms.TextBox()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.txtSekouAdd_1_2 = New System.Windows.Forms.TextBox()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.txtSekouKyokaNo_1 = New System.Windows.Forms.TextBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.txtSekouName_1 = New System.Windows.Forms.TextBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.txtSekouComp_1 = New System.Windows.Forms.TextBox()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.TabFukuIra = New System.Windows.Forms.TabPage()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.btnAllCopyIra = New System.Windows.Forms.Button()
        Me.lblGaiIra5 = New System.Windows.Forms.Label()
        Me.lblGaiIra4 = New System.Windows.Forms.Label()
        Me.lblGaiIra3 = New System.Windows.Forms.Label()
        Me.lblGaiIra2 = New System.Windows.Forms.Label()
        Me.lblGaiIra1 = New System.Windows.Forms.Label()
        Me.Label644 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.btnIraAddCopy5 = New System.Windows.Forms.Button()
        Me._iraSel5 = New System.Windows.Forms.CheckBox()
        Me.txtIraTel_5 = New ZALRETRA.TextBoxTelEx()
        Me.cmbIraAdd_5_1 = New ZALRETRA.ComboBoxEx()
        Me.txtIraZip_5 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnIraClear5 = New System.Windows.Forms.Button()
        Me.btnIraSave5 = New System.Windows.Forms.Button()
        Me.btnIraRef5 = New System.Windows.Forms.Button()
        Me.Label645 = New System.Windows.Forms.Label()
        Me.Label646 = New System.Windows.Forms.Label()
        Me.Label647 = New System.Windows.Forms.Label()
        Me.Label648 = New System.Windows.Forms.Label()
        Me.Label649 = New System.Windows.Forms.Label()
        Me.Label650 = New System.Windows.Forms.Label()
        Me.Label651 = New System.Windows.Forms.Label()
        Me.Label652 = New System.Windows.Forms.Label()
        Me.Label653 = New System.Windows.Forms.Label()
        Me.Label654 = New System.Windows.Forms.Label()
        Me.txtIraAdd_5_4 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_5_3 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_5_2 = New System.Windows.Forms.TextBox()
        Me.txtIraName_5 = New System.Windows.Forms.TextBox()
        Me.txtIraName_K_5 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_5 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_K_5 = New System.Windows.Forms.TextBox()
        Me.Label655 = New System.Windows.Forms.Label()
        Me.Label656 = New System.Windows.Forms.Label()
        Me.Label657 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.btnIraAddCopy4 = New System.Windows.Forms.Button()
        Me._iraSel4 = New System.Windows.Forms.CheckBox()
        Me.txtIraTel_4 = New ZALRETRA.TextBoxTelEx()
        Me.cmbIraAdd_4_1 = New ZALRETRA.ComboBoxEx()
        Me.txtIraZip_4 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnIraClear4 = New System.Windows.Forms.Button()
        Me.btnIraSave4 = New System.Windows.Forms.Button()
        Me.btnIraRef4 = New System.Windows.Forms.Button()
        Me.Label658 = New System.Windows.Forms.Label()
        Me.Label659 = New System.Windows.Forms.Label()
        Me.Label660 = New System.Windows.Forms.Label()
        Me.Label661 = New System.Windows.Forms.Label()
        Me.Label662 = New System.Windows.Forms.Label()
        Me.Label663 = New System.Windows.Forms.Label()
        Me.Label664 = New System.Windows.Forms.Label()
        Me.Label665 = New System.Windows.Forms.Label()
        Me.Label666 = New System.Windows.Forms.Label()
        Me.Label667 = New System.Windows.Forms.Label()
        Me.txtIraAdd_4_4 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_4_3 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_4_2 = New System.Windows.Forms.TextBox()
        Me.txtIraName_4 = New System.Windows.Forms.TextBox()
        Me.txtIraName_K_4 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_4 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_K_4 = New System.Windows.Forms.TextBox()
        Me.Label668 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.btnIraAddCopy3 = New System.Windows.Forms.Button()
        Me._iraSel3 = New System.Windows.Forms.CheckBox()
        Me.txtIraTel_3 = New ZALRETRA.TextBoxTelEx()
        Me.cmbIraAdd_3_1 = New ZALRETRA.ComboBoxEx()
        Me.txtIraZip_3 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnIraClear3 = New System.Windows.Forms.Button()
        Me.Label669 = New System.Windows.Forms.Label()
        Me.btnIraSave3 = New System.Windows.Forms.Button()
        Me.Label670 = New System.Windows.Forms.Label()
        Me.btnIraRef3 = New System.Windows.Forms.Button()
        Me.Label671 = New System.Windows.Forms.Label()
        Me.Label672 = New System.Windows.Forms.Label()
        Me.Label673 = New System.Windows.Forms.Label()
        Me.Label674 = New System.Windows.Forms.Label()
        Me.Label675 = New System.Windows.Forms.Label()
        Me.Label676 = New System.Windows.Forms.Label()
        Me.Label677 = New System.Windows.Forms.Label()
        Me.Label678 = New System.Windows.Forms.Label()
        Me.txtIraAdd_3_4 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_3_3 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_3_2 = New System.Windows.Forms.TextBox()
        Me.txtIraName_3 = New System.Windows.Forms.TextBox()
        Me.txtIraName_K_3 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_3 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_K_3 = New System.Windows.Forms.TextBox()
        Me.Label679 = New System.Windows.Forms.Label()
        Me.Label680 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.btnIraAddCopy2 = New System.Windows.Forms.Button()
        Me._iraSel2 = New System.Windows.Forms.CheckBox()
        Me.txtIraTel_2 = New ZALRETRA.TextBoxTelEx()
        Me.cmbIraAdd_2_1 = New ZALRETRA.ComboBoxEx()
        Me.txtIraZip_2 = New ZALRETRA.MaskedTextBoxEx()
        Me.btnIraClear2 = New System.Windows.Forms.Button()
        Me.btnIraSave2 = New System.Windows.Forms.Button()
        Me.btnIraRef2 = New System.Windows.Forms.Button()
        Me.Label681 = New System.Windows.Forms.Label()
        Me.Label682 = New System.Windows.Forms.Label()
        Me.Label683 = New System.Windows.Forms.Label()
        Me.Label684 = New System.Windows.Forms.Label()
        Me.Label685 = New System.Windows.Forms.Label()
        Me.Label686 = New System.Windows.Forms.Label()
        Me.Label687 = New System.Windows.Forms.Label()
        Me.Label688 = New System.Windows.Forms.Label()
        Me.Label689 = New System.Windows.Forms.Label()
        Me.Label690 = New System.Windows.Forms.Label()
        Me.txtIraAdd_2_4 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_2_3 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_2_2 = New System.Windows.Forms.TextBox()
        Me.txtIraName_2 = New System.Windows.Forms.TextBox()
        Me.txtIraName_K_2 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_2 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_K_2 = New System.Windows.Forms.TextBox()
        Me.Label691 = New System.Windows.Forms.Label()
        Me.Label692 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.btnIraAddCopy1 = New System.Windows.Forms.Button()
        Me._iraSel1 = New System.Windows.Forms.CheckBox()
        Me.txtIraTel_1 = New ZALRETRA.TextBoxTelEx()
        Me.cmbIraAdd_1_1 = New ZALRETRA.ComboBoxEx()
        Me.txtIraZip_1 = New ZALRETRA.MaskedTextBoxEx()
        Me.txtIraComp_K_1 = New System.Windows.Forms.TextBox()
        Me.btnIraClear1 = New System.Windows.Forms.Button()
        Me.btnIraSave1 = New System.Windows.Forms.Button()
        Me.Label693 = New System.Windows.Forms.Label()
        Me.btnIraRef1 = New System.Windows.Forms.Button()
        Me.Label694 = New System.Windows.Forms.Label()
        Me.Label695 = New System.Windows.Forms.Label()
        Me.Label696 = New System.Windows.Forms.Label()
        Me.Label697 = New System.Windows.Forms.Label()
        Me.Label698 = New System.Windows.Forms.Label()
        Me.Label699 = New System.Windows.Forms.Label()
        Me.Label700 = New System.Windows.Forms.Label()
        Me.Label701 = New System.Windows.Forms.Label()
        Me.Label702 = New System.Windows.Forms.Label()
        Me.txtIraAdd_1_4 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_1_3 = New System.Windows.Forms.TextBox()
        Me.txtIraAdd_1_2 = New System.Windows.Forms.TextBox()
        Me.txtIraName_1 = New System.Windows.Forms.TextBox()
        Me.txtIraName_K_1 = New System.Windows.Forms.TextBox()
        Me.txtIraComp_1 = New System.Windows.Forms.TextBox()
        Me.Label703 = New System.Windows.Forms.Label()
        Me._personTabs.SuspendLayout()
        Me.TabDaihyou.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnlSek.SuspendLayout()
        Me.pnlKen.SuspendLayout()
        Me.pnlDairi.SuspendLayout()
        Me.pnlShin.SuspendLayout()
        Me.TabDaihyouKen.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabDaihyouCho.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.TabFukuShin.SuspendLayout()
        Me.pnlFukuShin.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pnlShin4.SuspendLayout()
        Me.pnlShin5.SuspendLayout()
        Me.pnlShin3.SuspendLayout()
        Me.pnlShin2.SuspendLayout()
        Me.pnlShin1.SuspendLayout()
        Me.TabFukuKen.SuspendLayout()
        Me.pnlFukuKen.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnlKen5.SuspendLayout()
        Me.pnlKen4.SuspendLayout()
        Me.pnlKen3.SuspendLayout()
        Me.pnlKen2.SuspendLayout()
        Me.pnlKen1.SuspendLayout()
        Me.TabFukuSek.SuspendLayout()
        Me.pnlFukuSek.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.pnlSek5.SuspendLayout()
        Me.pnlSek4.SuspendLayout()
        Me.pnlSek3.SuspendLayout()
        Me.pnlSek2.SuspendLayout()
        Me.pnlSek1.SuspendLayout()
        Me.TabFukuKanri.SuspendLayout()
        Me.pnlFukuKouji.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.pnlKanri5.SuspendLayout()
        Me.pnlKanri4.SuspendLayout()
        Me.pnlKanri3.SuspendLayout()
        Me.pnlKanri2.SuspendLayout()
        Me.pnlKanri1.SuspendLayout()
        Me.TabFukuSekou.SuspendLayout()
        Me.pnlFukuSekou.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.pnlSekou5.SuspendLayout()
        Me.pnlSekou4.SuspendLayout()
        Me.pnlSekou3.SuspendLayout()
        Me.pnlSekou2.SuspendLayout()
        Me.pnlSekou1.SuspendLayout()
        Me.TabFukuIra.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.SuspendLayout()
        '
        '_personTabs
        '
        Me._personTabs.Controls.Add(Me.TabDaihyou)
        Me._personTabs.Controls.Add(Me.TabDaihyouKen)
        Me._personTabs.Controls.Add(Me.TabDaihyouCho)
        Me._personTabs.Controls.Add(Me.TabFukuShin)
        Me._personTabs.Controls.Add(Me.TabFukuKen)
        Me._personTabs.Controls.Add(Me.TabFukuSek)
        Me._personTabs.Controls.Add(Me.TabFukuKanri)
        Me._personTabs.Controls.Add(Me.TabFukuSekou)
        Me._personTabs.Controls.Add(Me.TabFukuIra)
        Me._personTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me._personTabs.Location = New System.Drawing.Point(0, 0)
        Me._personTabs.Name = "_personTabs"
        Me._personTabs.SelectedIndex = 0
        Me._personTabs.Size = New System.Drawing.Size(903, 751)
        Me._personTabs.TabIndex = 7
        Me._personTabs.TabStop = False
        '
        'TabDaihyou
        '
        Me.TabDaihyou.AutoScroll = True
        Me.TabDaihyou.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TabDaihyou.AutoScrollMinSize = New System.Drawing.Size(700, 1100)
        Me.TabDaihyou.BackColor = System.Drawing.SystemColors.Control
        Me.TabDaihyou.Controls.Add(Me.Panel2)
        Me.TabDaihyou.Location = New System.Drawing.Point(4, 22)
        Me.TabDaihyou.Name = "TabDaihyou"
        Me.TabDaihyou.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDaihyou.Size = New System.Drawing.Size(895, 725)
        Me.TabDaihyou.TabIndex = 1
        Me.TabDaihyou.Text = "代表（設計）"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.lblSek2)
        Me.Panel2.Controls.Add(Me.Panel11)
        Me.Panel2.Controls.Add(Me.Label485)
        Me.Panel2.Controls.Add(Me.pnlSek)
        Me.Panel2.Controls.Add(Me.Label62)
        Me.Panel2.Controls.Add(Me.lblSek1)
        Me.Panel2.Controls.Add(Me.pnlKen)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label484)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.pnlDairi)
        Me.Panel2.Controls.Add(Me.lblShin2)
        Me.Panel2.Controls.Add(Me.lblGaiDaiSek5)
        Me.Panel2.Controls.Add(Me.lblGaiDaiSek4)
        Me.Panel2.Controls.Add(Me.lblGaiDaiSek3)
        Me.Panel2.Controls.Add(Me.lblGaiDaiSek2)
        Me.Panel2.Controls.Add(Me.lblGaiDaiSek1)
        Me.Panel2.Controls.Add(Me.lblShin1)
        Me.Panel2.Controls.Add(Me.pnlShin)
        Me.Panel2.Location = New System.Drawing.Point(12, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(748, 1071)
        Me.Panel2.TabIndex = 0
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Green
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(14, 978)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(720, 2)
        Me.Label60.TabIndex = 247
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSek2
        '
        Me.lblSek2.BackColor = System.Drawing.Color.Green
        Me.lblSek2.ForeColor = System.Drawing.Color.White
        Me.lblSek2.Location = New System.Drawing.Point(14, 746)
        Me.lblSek2.Name = "lblSek2"
        Me.lblSek2.Size = New System.Drawing.Size(720, 2)
        Me.lblSek2.TabIndex = 234
        Me.lblSek2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.txtBikouSek3)
        Me.Panel11.Controls.Add(Me.txtBikouSek2)
        Me.Panel11.Controls.Add(Me.txtBikouSek1)
        Me.Panel11.Location = New System.Drawing.Point(16, 989)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(623, 70)
        Me.Panel11.TabIndex = 122
        '
        'txtBikouSek3
        '
        Me.txtBikouSek3.BackColor = System.Drawing.Color.White
        Me.txtBikouSek3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBikouSek3.Location = New System.Drawing.Point(123, 43)
        Me.txtBikouSek3.Name = "txtBikouSek3"
        Me.txtBikouSek3.Size = New System.Drawing.Size(495, 19)
        Me.txtBikouSek3.TabIndex = 64
        '
        'txtBikouSek2
        '
        Me.txtBikouSek2.BackColor = System.Drawing.Color.White
        Me.txtBikouSek2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBikouSek2.Location = New System.Drawing.Point(123, 23)
        Me.txtBikouSek2.Name = "txtBikouSek2"
        Me.txtBikouSek2.Size = New System.Drawing.Size(495, 19)
        Me.txtBikouSek2.TabIndex = 63
        '
        'txtBikouSek1
        '
        Me.txtBikouSek1.BackColor = System.Drawing.Color.White
        Me.txtBikouSek1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBikouSek1.Location = New System.Drawing.Point(123, 3)
        Me.txtBikouSek1.Name = "txtBikouSek1"
        Me.txtBikouSek1.Size = New System.Drawing.Size(495, 19)
        Me.txtBikouSek1.TabIndex = 62
        '
        'Label485
        '
        Me.Label485.BackColor = System.Drawing.Color.Green
        Me.Label485.ForeColor = System.Drawing.Color.White
        Me.Label485.Location = New System.Drawing.Point(14, 510)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(720, 2)
        Me.Label485.TabIndex = 233
        Me.Label485.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSek
        '
        Me.pnlSek.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSek.Controls.Add(Me.cmbShikakuTouroku_B1)
        Me.pnlSek.Controls.Add(Me.cmbShikaku_B1)
        Me.pnlSek.Controls.Add(Me.cmbJimuTouroku_B1)
        Me.pnlSek.Controls.Add(Me.cmbJimu_B1)
        Me.pnlSek.Controls.Add(Me.txtTel_B1)
        Me.pnlSek.Controls.Add(Me.cmbAdd_B1_1)
        Me.pnlSek.Controls.Add(Me.txtZip_B1)
        Me.pnlSek.Controls.Add(Me.btnClear4)
        Me.pnlSek.Controls.Add(Me.btnSave4)
        Me.pnlSek.Controls.Add(Me.Label76)
        Me.pnlSek.Controls.Add(Me.btnRefer4)
        Me.pnlSek.Controls.Add(Me.Label59)
        Me.pnlSek.Controls.Add(Me.Label58)
        Me.pnlSek.Controls.Add(Me.Label52)
        Me.pnlSek.Controls.Add(Me.txtAdd_B1_4)
        Me.pnlSek.Controls.Add(Me.txtAdd_B1_3)
        Me.pnlSek.Controls.Add(Me.Label57)
        Me.pnlSek.Controls.Add(Me.txtAdd_B1_2)
        Me.pnlSek.Controls.Add(Me.Label51)
        Me.pnlSek.Controls.Add(Me.Label50)
        Me.pnlSek.Controls.Add(Me.txtJimuNo_B1)
        Me.pnlSek.Controls.Add(Me.Label49)
        Me.pnlSek.Controls.Add(Me.Label47)
        Me.pnlSek.Controls.Add(Me.Label48)
        Me.pnlSek.Controls.Add(Me.Label46)
        Me.pnlSek.Controls.Add(Me.txtName_B1)
        Me.pnlSek.Controls.Add(Me.Label45)
        Me.pnlSek.Controls.Add(Me.txtComp_B1)
        Me.pnlSek.Controls.Add(Me.Label56)
        Me.pnlSek.Controls.Add(Me.txtShikakuNo_B1)
        Me.pnlSek.Controls.Add(Me.Label55)
        Me.pnlSek.Controls.Add(Me.Label44)
        Me.pnlSek.Controls.Add(Me.Label53)
        Me.pnlSek.Location = New System.Drawing.Point(16, 757)
        Me.pnlSek.Name = "pnlSek"
        Me.pnlSek.Size = New System.Drawing.Size(707, 190)
        Me.pnlSek.TabIndex = 86
        '
        'cmbShikakuTouroku_B1
        '
        Me.cmbShikakuTouroku_B1.FormattingEnabled = True
        Me.cmbShikakuTouroku_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShikakuTouroku_B1.Location = New System.Drawing.Point(318, 3)
        Me.cmbShikakuTouroku_B1.Name = "cmbShikakuTouroku_B1"
        Me.cmbShikakuTouroku_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbShikakuTouroku_B1.TabIndex = 46
        '
        'cmbShikaku_B1
        '
        Me.cmbShikaku_B1.FormattingEnabled = True
        Me.cmbShikaku_B1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbShikaku_B1.Location = New System.Drawing.Point(123, 3)
        Me.cmbShikaku_B1.Name = "cmbShikaku_B1"
        Me.cmbShikaku_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbShikaku_B1.TabIndex = 45
        '
        'cmbJimuTouroku_B1
        '
        Me.cmbJimuTouroku_B1.FormattingEnabled = True
        Me.cmbJimuTouroku_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbJimuTouroku_B1.Location = New System.Drawing.Point(319, 62)
        Me.cmbJimuTouroku_B1.Name = "cmbJimuTouroku_B1"
        Me.cmbJimuTouroku_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbJimuTouroku_B1.TabIndex = 51
        '
        'cmbJimu_B1
        '
        Me.cmbJimu_B1.FormattingEnabled = True
        Me.cmbJimu_B1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbJimu_B1.Location = New System.Drawing.Point(123, 62)
        Me.cmbJimu_B1.Name = "cmbJimu_B1"
        Me.cmbJimu_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbJimu_B1.TabIndex = 50
        '
        'txtTel_B1
        '
        Me.txtTel_B1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_B1.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_B1.Name = "txtTel_B1"
        Me.txtTel_B1.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_B1.TabIndex = 58
        '
        'cmbAdd_B1_1
        '
        Me.cmbAdd_B1_1.FormattingEnabled = True
        Me.cmbAdd_B1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_B1_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_B1_1.Name = "cmbAdd_B1_1"
        Me.cmbAdd_B1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_B1_1.TabIndex = 54
        '
        'txtZip_B1
        '
        Me.txtZip_B1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_B1.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_B1.Mask = "000-0000"
        Me.txtZip_B1.Name = "txtZip_B1"
        Me.txtZip_B1.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_B1.TabIndex = 53
        '
        'btnClear4
        '
        Me.btnClear4.Location = New System.Drawing.Point(622, 47)
        Me.btnClear4.Name = "btnClear4"
        Me.btnClear4.Size = New System.Drawing.Size(75, 23)
        Me.btnClear4.TabIndex = 61
        Me.btnClear4.Text = "クリア"
        Me.btnClear4.UseVisualStyleBackColor = True
        '
        'btnSave4
        '
        Me.btnSave4.Location = New System.Drawing.Point(622, 25)
        Me.btnSave4.Name = "btnSave4"
        Me.btnSave4.Size = New System.Drawing.Size(75, 23)
        Me.btnSave4.TabIndex = 60
        Me.btnSave4.Text = "登録"
        Me.btnSave4.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.SystemColors.Control
        Me.Label76.Location = New System.Drawing.Point(3, 164)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(90, 19)
        Me.Label76.TabIndex = 115
        Me.Label76.Text = "電話番号"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRefer4
        '
        Me.btnRefer4.Location = New System.Drawing.Point(622, 3)
        Me.btnRefer4.Name = "btnRefer4"
        Me.btnRefer4.Size = New System.Drawing.Size(75, 23)
        Me.btnRefer4.TabIndex = 59
        Me.btnRefer4.Text = "参照"
        Me.btnRefer4.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.SystemColors.Control
        Me.Label59.Location = New System.Drawing.Point(2, 144)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(90, 19)
        Me.Label59.TabIndex = 113
        Me.Label59.Text = "番地"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.Location = New System.Drawing.Point(2, 124)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(90, 19)
        Me.Label58.TabIndex = 111
        Me.Label58.Text = "区町村"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Location = New System.Drawing.Point(241, 104)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(44, 19)
        Me.Label52.TabIndex = 109
        Me.Label52.Text = "市区郡"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_B1_4
        '
        Me.txtAdd_B1_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_B1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_B1_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_B1_4.Name = "txtAdd_B1_4"
        Me.txtAdd_B1_4.Size = New System.Drawing.Size(494, 19)
        Me.txtAdd_B1_4.TabIndex = 57
        '
        'txtAdd_B1_3
        '
        Me.txtAdd_B1_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_B1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_B1_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_B1_3.Name = "txtAdd_B1_3"
        Me.txtAdd_B1_3.Size = New System.Drawing.Size(494, 19)
        Me.txtAdd_B1_3.TabIndex = 56
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.Location = New System.Drawing.Point(2, 104)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(90, 19)
        Me.Label57.TabIndex = 107
        Me.Label57.Text = "都道府県"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_B1_2
        '
        Me.txtAdd_B1_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_B1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_B1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_B1_2.Name = "txtAdd_B1_2"
        Me.txtAdd_B1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_B1_2.TabIndex = 55
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Location = New System.Drawing.Point(2, 84)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(90, 19)
        Me.Label51.TabIndex = 105
        Me.Label51.Text = "郵便番号"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Location = New System.Drawing.Point(601, 65)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(25, 19)
        Me.Label50.TabIndex = 104
        Me.Label50.Text = "号"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJimuNo_B1
        '
        Me.txtJimuNo_B1.BackColor = System.Drawing.Color.White
        Me.txtJimuNo_B1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJimuNo_B1.Location = New System.Drawing.Point(491, 63)
        Me.txtJimuNo_B1.Name = "txtJimuNo_B1"
        Me.txtJimuNo_B1.Size = New System.Drawing.Size(106, 19)
        Me.txtJimuNo_B1.TabIndex = 52
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Location = New System.Drawing.Point(425, 65)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(65, 12)
        Me.Label49.TabIndex = 102
        Me.Label49.Text = "知事登録第"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Location = New System.Drawing.Point(241, 65)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 19)
        Me.Label47.TabIndex = 100
        Me.Label47.Text = "建築士事務所"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Location = New System.Drawing.Point(2, 64)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(90, 19)
        Me.Label48.TabIndex = 98
        Me.Label48.Text = "建築士事務所名"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Location = New System.Drawing.Point(2, 44)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 19)
        Me.Label46.TabIndex = 96
        Me.Label46.Text = "氏名"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_B1
        '
        Me.txtName_B1.BackColor = System.Drawing.Color.White
        Me.txtName_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_B1.Location = New System.Drawing.Point(123, 43)
        Me.txtName_B1.Name = "txtName_B1"
        Me.txtName_B1.Size = New System.Drawing.Size(494, 19)
        Me.txtName_B1.TabIndex = 49
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Location = New System.Drawing.Point(2, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(90, 19)
        Me.Label45.TabIndex = 94
        Me.Label45.Text = "会社名"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComp_B1
        '
        Me.txtComp_B1.BackColor = System.Drawing.Color.White
        Me.txtComp_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_B1.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_B1.Name = "txtComp_B1"
        Me.txtComp_B1.Size = New System.Drawing.Size(494, 19)
        Me.txtComp_B1.TabIndex = 48
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Location = New System.Drawing.Point(601, 5)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(25, 19)
        Me.Label56.TabIndex = 93
        Me.Label56.Text = "号"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShikakuNo_B1
        '
        Me.txtShikakuNo_B1.BackColor = System.Drawing.Color.White
        Me.txtShikakuNo_B1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShikakuNo_B1.Location = New System.Drawing.Point(491, 3)
        Me.txtShikakuNo_B1.Name = "txtShikakuNo_B1"
        Me.txtShikakuNo_B1.Size = New System.Drawing.Size(106, 19)
        Me.txtShikakuNo_B1.TabIndex = 47
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Location = New System.Drawing.Point(445, 5)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(45, 12)
        Me.Label55.TabIndex = 91
        Me.Label55.Text = "登録 第"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Location = New System.Drawing.Point(235, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(47, 19)
        Me.Label44.TabIndex = 89
        Me.Label44.Text = "建築士"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Location = New System.Drawing.Point(2, 4)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(90, 19)
        Me.Label53.TabIndex = 87
        Me.Label53.Text = "資格"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Green
        Me.Label62.Location = New System.Drawing.Point(14, 962)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 20)
        Me.Label62.TabIndex = 120
        Me.Label62.Text = "5.備考"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSek1
        '
        Me.lblSek1.BackColor = System.Drawing.SystemColors.Control
        Me.lblSek1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSek1.ForeColor = System.Drawing.Color.Green
        Me.lblSek1.Location = New System.Drawing.Point(14, 726)
        Me.lblSek1.Name = "lblSek1"
        Me.lblSek1.Size = New System.Drawing.Size(64, 20)
        Me.lblSek1.TabIndex = 84
        Me.lblSek1.Text = "4.設計者"
        Me.lblSek1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlKen
        '
        Me.pnlKen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKen.Controls.Add(Me.txtTel_A3)
        Me.pnlKen.Controls.Add(Me.cmbAdd_A3_1)
        Me.pnlKen.Controls.Add(Me.txtZip_A3)
        Me.pnlKen.Controls.Add(Me.txtComp_Kana_A3)
        Me.pnlKen.Controls.Add(Me.Label33)
        Me.pnlKen.Controls.Add(Me.Label34)
        Me.pnlKen.Controls.Add(Me.Label35)
        Me.pnlKen.Controls.Add(Me.Label36)
        Me.pnlKen.Controls.Add(Me.Label37)
        Me.pnlKen.Controls.Add(Me.Label38)
        Me.pnlKen.Controls.Add(Me.Label39)
        Me.pnlKen.Controls.Add(Me.Label40)
        Me.pnlKen.Controls.Add(Me.btnClear3)
        Me.pnlKen.Controls.Add(Me.Label41)
        Me.pnlKen.Controls.Add(Me.btnSave3)
        Me.pnlKen.Controls.Add(Me.Label42)
        Me.pnlKen.Controls.Add(Me.btnRefer3)
        Me.pnlKen.Controls.Add(Me.txtAdd_A3_4)
        Me.pnlKen.Controls.Add(Me.txtAdd_A3_3)
        Me.pnlKen.Controls.Add(Me.txtAdd_A3_2)
        Me.pnlKen.Controls.Add(Me.btnCopyCho3)
        Me.pnlKen.Controls.Add(Me.txtName_A3)
        Me.pnlKen.Controls.Add(Me.txtName_Kana_A3)
        Me.pnlKen.Controls.Add(Me.txtComp_A3)
        Me.pnlKen.Location = New System.Drawing.Point(16, 519)
        Me.pnlKen.Name = "pnlKen"
        Me.pnlKen.Size = New System.Drawing.Size(707, 190)
        Me.pnlKen.TabIndex = 59
        '
        'txtTel_A3
        '
        Me.txtTel_A3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_A3.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_A3.Name = "txtTel_A3"
        Me.txtTel_A3.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_A3.TabIndex = 40
        '
        'cmbAdd_A3_1
        '
        Me.cmbAdd_A3_1.FormattingEnabled = True
        Me.cmbAdd_A3_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_A3_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_A3_1.Name = "cmbAdd_A3_1"
        Me.cmbAdd_A3_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_A3_1.TabIndex = 36
        '
        'txtZip_A3
        '
        Me.txtZip_A3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_A3.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_A3.Mask = "000-0000"
        Me.txtZip_A3.Name = "txtZip_A3"
        Me.txtZip_A3.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_A3.TabIndex = 35
        '
        'txtComp_Kana_A3
        '
        Me.txtComp_Kana_A3.BackColor = System.Drawing.Color.White
        Me.txtComp_Kana_A3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_Kana_A3.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_Kana_A3.Name = "txtComp_Kana_A3"
        Me.txtComp_Kana_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_Kana_A3.TabIndex = 31
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Location = New System.Drawing.Point(241, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 19)
        Me.Label33.TabIndex = 72
        Me.Label33.Text = "市区郡"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Location = New System.Drawing.Point(2, 166)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 19)
        Me.Label34.TabIndex = 78
        Me.Label34.Text = "電話番号"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Location = New System.Drawing.Point(2, 144)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(90, 19)
        Me.Label35.TabIndex = 76
        Me.Label35.Text = "番地"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Location = New System.Drawing.Point(2, 124)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 19)
        Me.Label36.TabIndex = 74
        Me.Label36.Text = "区町村"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Location = New System.Drawing.Point(2, 104)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(90, 19)
        Me.Label37.TabIndex = 70
        Me.Label37.Text = "都道府県"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.Location = New System.Drawing.Point(2, 84)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 19)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "郵便番号"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Location = New System.Drawing.Point(2, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(90, 19)
        Me.Label39.TabIndex = 66
        Me.Label39.Text = "氏名"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Location = New System.Drawing.Point(2, 44)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(115, 19)
        Me.Label40.TabIndex = 64
        Me.Label40.Text = "氏名のフリガナ(半角)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear3
        '
        Me.btnClear3.Location = New System.Drawing.Point(622, 47)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(75, 23)
        Me.btnClear3.TabIndex = 44
        Me.btnClear3.Text = "クリア"
        Me.btnClear3.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Location = New System.Drawing.Point(2, 24)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 19)
        Me.Label41.TabIndex = 62
        Me.Label41.Text = "会社名"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSave3
        '
        Me.btnSave3.Location = New System.Drawing.Point(622, 25)
        Me.btnSave3.Name = "btnSave3"
        Me.btnSave3.Size = New System.Drawing.Size(75, 23)
        Me.btnSave3.TabIndex = 43
        Me.btnSave3.Text = "登録"
        Me.btnSave3.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Location = New System.Drawing.Point(2, 4)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(118, 19)
        Me.Label42.TabIndex = 60
        Me.Label42.Text = "会社名のフリガナ(半角)"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRefer3
        '
        Me.btnRefer3.Location = New System.Drawing.Point(622, 3)
        Me.btnRefer3.Name = "btnRefer3"
        Me.btnRefer3.Size = New System.Drawing.Size(75, 23)
        Me.btnRefer3.TabIndex = 42
        Me.btnRefer3.Text = "参照"
        Me.btnRefer3.UseVisualStyleBackColor = True
        '
        'txtAdd_A3_4
        '
        Me.txtAdd_A3_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_A3_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A3_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_A3_4.Name = "txtAdd_A3_4"
        Me.txtAdd_A3_4.Size = New System.Drawing.Size(496, 19)
        Me.txtAdd_A3_4.TabIndex = 39
        '
        'txtAdd_A3_3
        '
        Me.txtAdd_A3_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_A3_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A3_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_A3_3.Name = "txtAdd_A3_3"
        Me.txtAdd_A3_3.Size = New System.Drawing.Size(496, 19)
        Me.txtAdd_A3_3.TabIndex = 38
        '
        'txtAdd_A3_2
        '
        Me.txtAdd_A3_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_A3_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A3_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_A3_2.Name = "txtAdd_A3_2"
        Me.txtAdd_A3_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_A3_2.TabIndex = 37
        '
        'btnCopyCho3
        '
        Me.btnCopyCho3.Location = New System.Drawing.Point(314, 164)
        Me.btnCopyCho3.Name = "btnCopyCho3"
        Me.btnCopyCho3.Size = New System.Drawing.Size(156, 22)
        Me.btnCopyCho3.TabIndex = 41
        Me.btnCopyCho3.Text = "長期優良の依頼者からコピー"
        Me.btnCopyCho3.UseVisualStyleBackColor = True
        '
        'txtName_A3
        '
        Me.txtName_A3.BackColor = System.Drawing.Color.White
        Me.txtName_A3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_A3.Location = New System.Drawing.Point(123, 63)
        Me.txtName_A3.Name = "txtName_A3"
        Me.txtName_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtName_A3.TabIndex = 34
        '
        'txtName_Kana_A3
        '
        Me.txtName_Kana_A3.BackColor = System.Drawing.Color.White
        Me.txtName_Kana_A3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_Kana_A3.Location = New System.Drawing.Point(123, 43)
        Me.txtName_Kana_A3.Name = "txtName_Kana_A3"
        Me.txtName_Kana_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtName_Kana_A3.TabIndex = 33
        '
        'txtComp_A3
        '
        Me.txtComp_A3.BackColor = System.Drawing.Color.White
        Me.txtComp_A3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_A3.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_A3.Name = "txtComp_A3"
        Me.txtComp_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_A3.TabIndex = 32
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Green
        Me.Label43.Location = New System.Drawing.Point(14, 487)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(74, 20)
        Me.Label43.TabIndex = 57
        Me.Label43.Text = "3.建築主"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label484
        '
        Me.Label484.BackColor = System.Drawing.Color.Green
        Me.Label484.ForeColor = System.Drawing.Color.White
        Me.Label484.Location = New System.Drawing.Point(14, 272)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(720, 2)
        Me.Label484.TabIndex = 224
        Me.Label484.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Green
        Me.Label32.Location = New System.Drawing.Point(14, 252)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(59, 20)
        Me.Label32.TabIndex = 29
        Me.Label32.Text = "2.代理者"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDairi
        '
        Me.pnlDairi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDairi.Controls.Add(Me.txtTel_A2)
        Me.pnlDairi.Controls.Add(Me.cmbAdd_A2_1)
        Me.pnlDairi.Controls.Add(Me.txtZip_A2)
        Me.pnlDairi.Controls.Add(Me.txtComp_Kana_A2)
        Me.pnlDairi.Controls.Add(Me.Label23)
        Me.pnlDairi.Controls.Add(Me.Label24)
        Me.pnlDairi.Controls.Add(Me.Label25)
        Me.pnlDairi.Controls.Add(Me.Label26)
        Me.pnlDairi.Controls.Add(Me.Label27)
        Me.pnlDairi.Controls.Add(Me.Label28)
        Me.pnlDairi.Controls.Add(Me.Label29)
        Me.pnlDairi.Controls.Add(Me.Label30)
        Me.pnlDairi.Controls.Add(Me.Label31)
        Me.pnlDairi.Controls.Add(Me.Label22)
        Me.pnlDairi.Controls.Add(Me.txtAdd_A2_4)
        Me.pnlDairi.Controls.Add(Me.txtAdd_A2_3)
        Me.pnlDairi.Controls.Add(Me.txtAdd_A2_2)
        Me.pnlDairi.Controls.Add(Me.btnClear2)
        Me.pnlDairi.Controls.Add(Me.btnSave2)
        Me.pnlDairi.Controls.Add(Me.txtName_A2)
        Me.pnlDairi.Controls.Add(Me.btnCopyCho2)
        Me.pnlDairi.Controls.Add(Me.btnRefer2)
        Me.pnlDairi.Controls.Add(Me.btnCopy2)
        Me.pnlDairi.Controls.Add(Me.txtName_Kana_A2)
        Me.pnlDairi.Controls.Add(Me.txtComp_A2)
        Me.pnlDairi.Location = New System.Drawing.Point(16, 282)
        Me.pnlDairi.Name = "pnlDairi"
        Me.pnlDairi.Size = New System.Drawing.Size(707, 190)
        Me.pnlDairi.TabIndex = 31
        '
        'txtTel_A2
        '
        Me.txtTel_A2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_A2.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_A2.Name = "txtTel_A2"
        Me.txtTel_A2.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_A2.TabIndex = 25
        '
        'cmbAdd_A2_1
        '
        Me.cmbAdd_A2_1.FormattingEnabled = True
        Me.cmbAdd_A2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_A2_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_A2_1.Name = "cmbAdd_A2_1"
        Me.cmbAdd_A2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_A2_1.TabIndex = 21
        '
        'txtZip_A2
        '
        Me.txtZip_A2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_A2.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_A2.Mask = "000-0000"
        Me.txtZip_A2.Name = "txtZip_A2"
        Me.txtZip_A2.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_A2.TabIndex = 20
        '
        'txtComp_Kana_A2
        '
        Me.txtComp_Kana_A2.BackColor = System.Drawing.Color.White
        Me.txtComp_Kana_A2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_Kana_A2.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_Kana_A2.Name = "txtComp_Kana_A2"
        Me.txtComp_Kana_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_Kana_A2.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Location = New System.Drawing.Point(2, 164)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(90, 19)
        Me.Label23.TabIndex = 50
        Me.Label23.Text = "電話番号"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Location = New System.Drawing.Point(2, 144)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(90, 19)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "番地"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Location = New System.Drawing.Point(2, 124)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 19)
        Me.Label25.TabIndex = 46
        Me.Label25.Text = "区町村"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Location = New System.Drawing.Point(2, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 19)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "都道府県"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Location = New System.Drawing.Point(2, 84)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 19)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "郵便番号"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Location = New System.Drawing.Point(2, 64)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 19)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "氏名"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Location = New System.Drawing.Point(2, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(117, 19)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "氏名のフリガナ(半角)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
    End Sub
End Class
End Namespace
