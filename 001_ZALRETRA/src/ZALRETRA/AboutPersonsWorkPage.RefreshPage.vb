Option Strict Off
Imports System.Xml.XPath
Imports System.Windows.Forms
Imports System.Drawing

Imports Belsara.BaseCollections
Imports ZALRETRA_BaseFunction

Imports DocumentObjects

Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase


#Region "インターフェイス"

    ''' <summary>
    ''' Reloads the page from the document in three passes: wording by document style, then the tab
    ''' set by season, then field values by season. It only reads from the document and writes
    ''' nothing back. Every control filled for the current season is overwritten with the stored
    ''' value, so edits not yet saved in those controls are replaced.
    ''' </summary>
    Public Overrides Sub RefreshPage()
        ' The base refresh runs first, so anything set below on the same controls overrides what
        ' the base sets.
        MyBase.RefreshPage()

        ' Wording follows the document style only, not the season. 旧基準 gets 依頼者 wording and the
        ' btnCopyCho buttons. Every other style, including any value added to ApplicationDtStyle
        ' later, falls to Case Else and gets 申請者 wording. This runs in every season, so the
        ' long-term tab reads 申請者 under a non-旧基準 style even though its keys are named 依頼者.
        Select Case _document.Properties.ApplicationDtStyle
            ' Example: a document whose ApplicationDtStyle is 旧基準 comes here, so Label691 reads
            ' 2.依頼者, the three btnCopyCho buttons are shown, and each _iraSel caption gets three
            ' lines. If a later refresh finds any other style, Case Else rewrites the same
            ' controls with 申請者 wording. The page therefore follows a style change on its next
            ' refresh without being rebuilt. The comparison is against the enum member itself, so
            ' only documents whose style is exactly 旧基準 take this path.
            Case DocumentObjects.ApplicationDtStyle.旧基準

                ' The tab title and the six labels below must use the same word as the other
                ' branch's matching lines, or one page shows both terms.
                Me.TabFukuIra.Text = "代表以外の依頼者"
                ' Visibility is set on every refresh in both branches, so a change of document
                ' style takes effect on the next refresh.
                Me.btnCopyCho1.Visible = True
                ' Only three btnCopyCho buttons are in this list, numbered 1 to 3, while the
                ' labels and address-copy buttons below run to five. A fourth btnCopyCho would
                ' need a True line here and a matching False line in Case Else. Without the False
                ' line it would stay visible after a switch away from 旧基準, because nothing else in
                ' this method touches it.
                Me.btnCopyCho2.Visible = True
                Me.btnCopyCho3.Visible = True

                ' Label600 and Label703 both carry number 1, so two labels have to change together
                ' when the wording changes.
                Me.Label600.Text = "1.依頼者"
                Me.Label703.Text = "1.依頼者"
                ' The number in each caption, not the label's name, tells which slot it heads:
                ' Label691 is slot 2, Label679 slot 3, Label668 slot 4 and Label655 slot 5. The
                ' name numbers fall as the slot numbers rise, so match a label to its slot by the
                ' text written here. The Case Else branch follows the same mapping.
                Me.Label691.Text = "2.依頼者"
                Me.Label679.Text = "3.依頼者"
                Me.Label668.Text = "4.依頼者"
                Me.Label655.Text = "5.依頼者"

                ' The five address-copy captions name the representative person with the same word
                ' as the labels above.
                Me.btnIraAddCopy1.Text = "代表の依頼者の住所をコピー"
                ' All five address-copy buttons get the same caption, in both branches. Only the
                ' Text depends on the document style. This method does not change what a button
                ' does when clicked, only what it says.
                Me.btnIraAddCopy2.Text = "代表の依頼者の住所をコピー"
                Me.btnIraAddCopy3.Text = "代表の依頼者の住所をコピー"
                Me.btnIraAddCopy4.Text = "代表の依頼者の住所をコピー"
                Me.btnIraAddCopy5.Text = "代表の依頼者の住所をコピー"

                ' This caption runs to three lines, against two in the Case Else branch, so the
                ' checkboxes need room for three. The captions are set in every season, but the
                ' _iraSel checked state is loaded only in the long-term branch.
                Me._iraSel1.Text = "依頼書表紙、" & ControlChars.NewLine & "申請書第一面" & ControlChars.NewLine & "に表記する"
                ' ControlChars.NewLine is a carriage return and line feed pair, so two of them
                ' split this caption into three lines: 依頼書表紙、, 申請書第一面 and に表記する. The five captions
                ' are identical strings, each built on its own line. A change in wording therefore
                ' has to be made five times here and kept in line with the two-line form in Case
                ' Else, or the five checkboxes will disagree with one another.
                Me._iraSel2.Text = "依頼書表紙、" & ControlChars.NewLine & "申請書第一面" & ControlChars.NewLine & "に表記する"
                Me._iraSel3.Text = "依頼書表紙、" & ControlChars.NewLine & "申請書第一面" & ControlChars.NewLine & "に表記する"
                Me._iraSel4.Text = "依頼書表紙、" & ControlChars.NewLine & "申請書第一面" & ControlChars.NewLine & "に表記する"
                Me._iraSel5.Text = "依頼書表紙、" & ControlChars.NewLine & "申請書第一面" & ControlChars.NewLine & "に表記する"

            ' Example: under any style other than 旧基準, TabFukuIra reads 代表以外の申請者, the btnCopyCho
            ' buttons hide, and each _iraSel caption drops its first line. Because Case Else
            ' catches every remaining value, exactly one of the two branches runs on each refresh.
            ' Both branches set seventeen Text values (the tab, six labels, five buttons, five
            ' checkboxes) and three Visible values, so every one of them is rewritten every time.
            Case Else
                ' Counterpart of the 旧基準 branch. Keep the two branches touching the same controls,
                ' or a control keeps the previous style's text after a style change.
                Me.TabFukuIra.Text = "代表以外の申請者"
                ' Hidden for every style except 旧基準.
                Me.btnCopyCho1.Visible = False
                ' A hidden button cannot be clicked by the user, so setting Visible to False here
                ' also keeps the btnCopyCho action out of reach under these styles. It comes back
                ' only when a refresh finds 旧基準 again.
                Me.btnCopyCho2.Visible = False
                Me.btnCopyCho3.Visible = False

                ' The labels are written in the same order as in the 旧基準 branch (600, 703, 691,
                ' 679, 668, 655), so the two branches can be compared line by line when one of
                ' them changes.
                Me.Label600.Text = "1.申請者"
                Me.Label703.Text = "1.申請者"
                Me.Label691.Text = "2.申請者"
                Me.Label679.Text = "3.申請者"
                Me.Label668.Text = "4.申請者"
                Me.Label655.Text = "5.申請者"

                ' A button left out of this list would keep 代表の依頼者の住所をコピー after the style changes
                ' away from 旧基準, because nothing else in this method writes these captions.
                Me.btnIraAddCopy1.Text = "代表の申請者の住所をコピー"
                Me.btnIraAddCopy2.Text = "代表の申請者の住所をコピー"
                Me.btnIraAddCopy3.Text = "代表の申請者の住所をコピー"
                Me.btnIraAddCopy4.Text = "代表の申請者の住所をコピー"
                Me.btnIraAddCopy5.Text = "代表の申請者の住所をコピー"

                ' Two-line caption. The 申請書第一面 part is shared with the 旧基準 wording, which adds a
                ' first line.
                Me._iraSel1.Text = "申請書第一面" & ControlChars.NewLine & "に表記する"
                ' A single line break gives two lines here. Only Text is changed. No size, font or
                ' layout property is set when the caption goes from three lines to two, or back
                ' again.
                Me._iraSel2.Text = "申請書第一面" & ControlChars.NewLine & "に表記する"
                Me._iraSel3.Text = "申請書第一面" & ControlChars.NewLine & "に表記する"
                Me._iraSel4.Text = "申請書第一面" & ControlChars.NewLine & "に表記する"
                Me._iraSel5.Text = "申請書第一面" & ControlChars.NewLine & "に表記する"

        End Select

        ' Picks the tab set for the season. The number passed pairs 1 with the design seasons, 2
        ' with construction and 3 with long-term. A season in none of these cases changes no tab
        ' visibility and skips the btnAllCopy lines. This runs before the fill below.
        Select Case _root.MainWindow.Season
            ' A comma in a Case lists alternatives, so 設計評価 and 変更設計評価 are treated alike here and
            ' in the fill below. Example: Season = 変更設計評価 passes 1 to ChangeTabPageVisible and
            ' hides the three btnAllCopy buttons. The third Select Case then reads 設計_ keys into
            ' the design controls.
            Case ZALRETRAConstants.Season.設計評価, ZALRETRAConstants.Season.変更設計評価
                ' Design seasons get tab set 1, and the three bulk-copy buttons are hidden.
                Me._tabPageManager.ChangeTabPageVisible(1)
                ' The three bulk-copy buttons carry the Shin, Ken and Sek names of the three lists
                ' that both the design and the construction fill branches write. They are the only
                ' controls in this Select Case besides the tab-set call.
                Me.btnAllCopyShin.Visible = False
                Me.btnAllCopyKen.Visible = False
                Me.btnAllCopySek.Visible = False

            ' Example: Season = 建設評価 passes 2 and shows all three btnAllCopy buttons. A later
            ' refresh in a design season hides them again. Between them, these two branches keep
            ' the buttons tied to the season, and each sets all three so that none is left behind.
            Case ZALRETRAConstants.Season.建設評価, ZALRETRAConstants.Season.変更建設評価
                ' Construction seasons get tab set 2, and the three bulk-copy buttons are shown.
                Me._tabPageManager.ChangeTabPageVisible(2)
                Me.btnAllCopyShin.Visible = True
                Me.btnAllCopyKen.Visible = True
                Me.btnAllCopySek.Visible = True

            ' Example: a refresh in 建設評価 followed by one in 長期優良住宅 leaves the three btnAllCopy
            ' buttons visible. The same long-term refresh after a design refresh leaves them
            ' hidden. The outcome depends on the previous season as well as the current one.
            Case ZALRETRAConstants.Season.長期優良住宅, ZALRETRAConstants.Season.長期優良住宅変更
                ' This branch does not set btnAllCopyShin, btnAllCopyKen or btnAllCopySek. They
                ' keep whatever visibility they had before this refresh, from an earlier refresh
                ' in another season or from their initial setting.
                Me._tabPageManager.ChangeTabPageVisible(3)

        End Select

        ' Switches on the same Season again. Its case lists match the one above, so the fields
        ' filled here sit on the tab set just made visible. Each branch reads only keys with its
        ' own prefix (設計_, 建設_ or 長期_). Values stored under another season's prefix stay in the
        ' document and are not shown. Controls that only another branch fills keep their previous
        ' text.
        Select Case _root.MainWindow.Season
            ' Design seasons fill, in this order: the representative applicant, agent and owner
            ' (A1 to A3); the single designer (B1); three remark lines; then five slots each of
            ' 申請者, 建築主 and 設計者. Each person's address is split into four parts: a prefecture combo
            ' (_1), then city or county (_2), ward or town (_3), and block number (_4).
            Case ZALRETRAConstants.Season.設計評価, ZALRETRAConstants.Season.変更設計評価

                'A.申請者等
                '申請者
                Me.txtComp_kana_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名カナ)
                ' Every fill line below follows one pattern. It calls ApplicationSummary.GetValue
                ' with one DocumentApplicationSummaryKeys member and writes the result straight to
                ' a control's Text, with no trimming, formatting or check. With Option Strict Off,
                ' a result that is not already a String is converted at run time. A Nothing result
                ' shows as an empty box, because Control.Text stores a null value as an empty
                ' string.
                Me.txtComp_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
                ' Kana and kanji forms are separate keys and separate boxes. Nothing here derives
                ' one from the other, so a stored kana name that no longer matches the kanji name
                ' is shown just as it is.
                Me.txtName_kana_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名カナ)
                Me.txtName_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
                ' Setting Text raises TextChanged only when the new text differs from what the box
                ' holds. Any handler attached to these boxes therefore runs during the refresh for
                ' each changed value, in the order of these lines, and a handler that reads a
                ' neighbouring box may see that box's old value if its line comes later.
                Me.txtZip_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_郵便番号)
                ' The prefecture goes to a ComboBox through Text, not SelectedIndex, so the stored
                ' value is matched by its wording rather than by its position in the list. How a
                ' value that is not among the items is shown depends on the combo's DropDownStyle.
                Me.cmbAdd_A1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県)
                Me.txtAdd_A1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡)
                ' The four address parts are four keys. An address is never joined or split here,
                ' so a full address stored in one part stays in that one box.
                Me.txtAdd_A1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村)
                Me.txtAdd_A1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_番地)
                Me.txtTel_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_電話番号)

                '代理者
                Me.txtComp_Kana_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名カナ)
                ' VB identifiers are not case-sensitive, so the Kana in txtComp_Kana_A2 and the
                ' kana in txtComp_kana_A1 make no difference. The A1, A2 and A3 suffix is what
                ' keeps applicant, agent and owner apart.
                Me.txtComp_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名)
                Me.txtName_Kana_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名カナ)
                Me.txtName_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名)
                Me.txtZip_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_郵便番号)
                ' In the address controls the first number after the letter is the person (A2
                ' here) and the last is the address part. cmbAdd_A2_1 takes the prefecture, and
                ' txtAdd_A2_2 to _4 take the other three parts.
                Me.cmbAdd_A2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県)
                Me.txtAdd_A2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡)
                Me.txtAdd_A2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村)
                Me.txtAdd_A2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_番地)
                Me.txtTel_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_電話番号)

                'A.建築主
                Me.txtComp_Kana_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名カナ)
                ' The owner block repeats the applicant and agent fields in the same order with
                ' the same ten keys. The three A blocks can therefore be checked against each
                ' other line by line.
                Me.txtComp_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名)
                Me.txtName_Kana_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名カナ)
                Me.txtName_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名)
                Me.txtZip_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_郵便番号)
                Me.cmbAdd_A3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_都道府県)
                Me.txtAdd_A3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_市区郡)
                Me.txtAdd_A3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_区町村)
                Me.txtAdd_A3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_番地)
                Me.txtTel_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_電話番号)

                'B.設計者等
                '設計者
                Me.cmbShikaku_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士資格)
                ' Designer entries have no kana fields. They carry architect qualification,
                ' registration and number, plus office qualification, registration and number.
                Me.cmbShikakuTouroku_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録)
                Me.txtShikakuNo_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録番号)
                ' Design B1 reads fourteen keys: three architect fields, company, name, three
                ' office fields, postal code, four address parts and phone. Company and name sit
                ' between the architect and office fields here, unlike the A blocks, where kana
                ' and kanji names come first.
                Me.txtComp_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
                Me.txtName_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
                ' The office qualification and registration kinds are combos filled by Text, like
                ' the architect ones above, while both registration numbers go to plain text
                ' boxes. Nothing here checks a number against the kind chosen in its combo.
                Me.cmbJimu_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所資格)
                Me.cmbJimuTouroku_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録)
                Me.txtJimuNo_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録番号)
                Me.txtZip_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_郵便番号)
                Me.cmbAdd_B1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_都道府県)
                Me.txtAdd_B1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_市区郡)
                Me.txtAdd_B1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_区町村)
                Me.txtAdd_B1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_番地)
                Me.txtTel_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_電話番号)

                'Ｃ.備考
                Me.txtBikouSek1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考1)
                ' Design remarks use the txtBikouSek boxes, and construction remarks use separate
                ' txtBikouKen boxes. Unlike the shared lists below, remarks from one season are
                ' never written into the other season's boxes. Sek in these names goes with 設計_
                ' keys.
                Me.txtBikouSek2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考2)
                Me.txtBikouSek3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考3)

                'F.依頼者複数
                '依頼者
                Me.txtShinComp_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ)
                ' In txtShinComp_K_1 the _K_ goes with the 会社名カナ key, whereas in txtComp_K_A1 of
                ' the construction branch it goes with a construction company-name key. Read the
                ' key on the right, not the control name, to tell a kana box from a construction
                ' box.
                Me.txtShinComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名)
                Me.txtShinName_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名カナ)
                Me.txtShinName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名)
                Me.txtShinZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_郵便番号)
                Me.cmbShinAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_都道府県)
                Me.txtShinAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_市区郡)
                Me.txtShinAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_区町村)
                Me.txtShinAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_番地)
                Me.txtShinTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_電話番号)
                ' Only the 申請者 slots have a 第一面に表示 flag, read with GetBoolValue into _select_1 to
                ' _select_5. The 建築主 and 設計者 slots have none. The _select_ checkboxes are separate
                ' from the _iraSel ones relabeled above.
                Me._select_1.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示)

                ' Slot N pairs controls ending in _N, or _N_1 to _N_4 for the address, with keys
                ' containing 申請者N. A line copied from another slot with only one of the two
                ' numbers changed would put one slot's value in another slot's row. The compiler
                ' cannot catch this, since both keys and both controls exist.
                Me.txtShinComp_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ)
                Me.txtShinComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名)
                Me.txtShinName_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名カナ)
                Me.txtShinName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名)
                Me.txtShinZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_郵便番号)
                Me.cmbShinAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_都道府県)
                Me.txtShinAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_市区郡)
                Me.txtShinAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_区町村)
                Me.txtShinAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_番地)
                Me.txtShinTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_電話番号)
                ' Setting Checked raises CheckedChanged only when the value changes. A handler on
                ' these boxes, if any, therefore runs during the refresh for each slot whose
                ' stored flag differs from the box. Nothing here limits how many of the five flags
                ' may be True at once.
                Me._select_2.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示)

                ' Each 申請者 slot reads eleven keys, ten text values and then its flag. Slots 3 to 5
                ' repeat slot 1 field for field.
                Me.txtShinComp_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ)
                Me.txtShinComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名)
                Me.txtShinName_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名カナ)
                Me.txtShinName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名)
                Me.txtShinZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_郵便番号)
                Me.cmbShinAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_都道府県)
                Me.txtShinAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_市区郡)
                Me.txtShinAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_区町村)
                Me.txtShinAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_番地)
                Me.txtShinTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_電話番号)
                Me._select_3.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示)

                ' All five slot blocks run whether or not the document holds data for them.
                ' Example: with only slots 1 and 2 filled in the document, slots 3 to 5 are still
                ' rewritten from whatever GetValue returns for their keys. Values left in those
                ' boxes from an earlier document are not kept.
                Me.txtShinComp_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ)
                Me.txtShinComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名)
                Me.txtShinName_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名カナ)
                Me.txtShinName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名)
                Me.txtShinZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_郵便番号)
                Me.cmbShinAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_都道府県)
                Me.txtShinAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_市区郡)
                Me.txtShinAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_区町村)
                Me.txtShinAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_番地)
                Me.txtShinTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_電話番号)
                Me._select_4.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示)

                ' Slot 5 is the last. The slots are written out rather than looped, so a sixth
                ' slot would need a block here, a block in the construction branch, and its own
                ' controls and keys.
                Me.txtShinComp_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ)
                Me.txtShinComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名)
                Me.txtShinName_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名カナ)
                Me.txtShinName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名)
                Me.txtShinZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_郵便番号)
                Me.cmbShinAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_都道府県)
                Me.txtShinAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_市区郡)
                Me.txtShinAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_区町村)
                Me.txtShinAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_番地)
                Me.txtShinTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_電話番号)
                ' _select_5, like the other _select_ boxes, is written here and in the
                ' construction branch only. A long-term refresh leaves all five _select_ checked
                ' states as they were.
                Me._select_5.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示)
                ' The three その他必要な事項等 lines follow the fifth slot and belong to the whole 申請者
                ' list, not to any one slot. The 建築主 and 設計者 lists each have their own three
                ' lines.
                Me.txtShinEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1)
                Me.txtShinEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等2)
                Me.txtShinEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3)

                '建築主
                Me.txtKenComp_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ)
                ' The 建築主 list has the same ten text fields per slot as the 申請者 list but no flag,
                ' so each owner slot here is ten lines, not eleven.
                Me.txtKenComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名)
                Me.txtKenName_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名カナ)
                Me.txtKenName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名)
                Me.txtKenZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_郵便番号)
                Me.cmbKenAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_都道府県)
                Me.txtKenAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_市区郡)
                Me.txtKenAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_区町村)
                Me.txtKenAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_番地)
                Me.txtKenTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_電話番号)

                ' The txtKen and cmbKenAdd controls show 建築主 data in both design and construction
                ' seasons. The branch decides only whether the 設計_ or the 建設_ copy is shown.
                Me.txtKenComp_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ)
                Me.txtKenComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名)
                Me.txtKenName_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名カナ)
                Me.txtKenName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名)
                Me.txtKenZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_郵便番号)
                Me.cmbKenAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_都道府県)
                Me.txtKenAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_市区郡)
                Me.txtKenAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_区町村)
                Me.txtKenAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_番地)
                Me.txtKenTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_電話番号)

                ' Owner slot 3 pairs _3 controls with 建築主3 keys. As in the applicant list, both
                ' numbers must change together when a line is copied.
                Me.txtKenComp_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ)
                Me.txtKenComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名)
                Me.txtKenName_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名カナ)
                Me.txtKenName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名)
                Me.txtKenZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_郵便番号)
                Me.cmbKenAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_都道府県)
                Me.txtKenAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_市区郡)
                Me.txtKenAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_区町村)
                Me.txtKenAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_番地)
                Me.txtKenTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_電話番号)

                Me.txtKenComp_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ)
                Me.txtKenComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名)
                Me.txtKenName_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名カナ)
                Me.txtKenName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名)
                Me.txtKenZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_郵便番号)
                Me.cmbKenAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_都道府県)
                Me.txtKenAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_市区郡)
                Me.txtKenAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_区町村)
                Me.txtKenAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_番地)
                Me.txtKenTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_電話番号)

                Me.txtKenComp_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ)
                Me.txtKenComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名)
                Me.txtKenName_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名カナ)
                Me.txtKenName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名)
                Me.txtKenZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_郵便番号)
                Me.cmbKenAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_都道府県)
                Me.txtKenAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_市区郡)
                Me.txtKenAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_区町村)
                Me.txtKenAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_番地)
                Me.txtKenTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_電話番号)
                ' These keys carry 建築主_ with no slot number, so the three boxes hold values for
                ' the owner list as a whole. They are read right after slot 5, in the same place
                ' in both branches.
                Me.txtKenEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1)
                Me.txtKenEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等2)
                Me.txtKenEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3)

                '設計者
                Me.cmbSekShikaku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士資格)
                ' In designer controls Sek goes with 設計者 keys, and the contractor list later uses
                ' Sekou with 工事施工者 keys. cmbSekShikaku_1 and cmbSekouKyoka_1 are a few letters
                ' apart but belong to different people.
                Me.cmbSekShikakuTouroku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録)
                Me.txtSekShikakuNo_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録番号)
                Me.txtSekComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_会社名)
                Me.txtSekName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_氏名)
                Me.cmbSekJimu_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所資格)
                Me.cmbSekJimuTouroku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録)
                Me.txtSekJimuNo_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録番号)
                Me.txtSekZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_郵便番号)
                Me.cmbSekAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_都道府県)
                Me.txtSekAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_市区郡)
                Me.txtSekAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_区町村)
                Me.txtSekAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_番地)
                Me.txtSekTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_電話番号)

                ' Each designer slot reads the same fourteen fields as B1, but from numbered keys
                ' into numbered controls. B1 and slot 1 are separate keys, and nothing here copies
                ' one into the other.
                Me.cmbSekShikaku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士資格)
                Me.cmbSekShikakuTouroku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録)
                Me.txtSekShikakuNo_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録番号)
                Me.txtSekComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_会社名)
                Me.txtSekName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_氏名)
                Me.cmbSekJimu_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所資格)
                Me.cmbSekJimuTouroku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録)
                Me.txtSekJimuNo_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録番号)
                Me.txtSekZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_郵便番号)
                Me.cmbSekAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_都道府県)
                Me.txtSekAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_市区郡)
                Me.txtSekAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_区町村)
                Me.txtSekAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_番地)
                Me.txtSekTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_電話番号)

                ' Designer slot 3 makes fourteen reads with 設計者3 keys. Like the owner slots,
                ' designer slots carry no 第一面に表示 flag.
                Me.cmbSekShikaku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士資格)
                Me.cmbSekShikakuTouroku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録)
                Me.txtSekShikakuNo_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録番号)
                Me.txtSekComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_会社名)
                Me.txtSekName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_氏名)
                Me.cmbSekJimu_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所資格)
                Me.cmbSekJimuTouroku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録)
                Me.txtSekJimuNo_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録番号)
                Me.txtSekZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_郵便番号)
                Me.cmbSekAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_都道府県)
                Me.txtSekAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_市区郡)
                Me.txtSekAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_区町村)
                Me.txtSekAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_番地)
                Me.txtSekTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_電話番号)

                Me.cmbSekShikaku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士資格)
                Me.cmbSekShikakuTouroku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録)
                Me.txtSekShikakuNo_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録番号)
                Me.txtSekComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_会社名)
                Me.txtSekName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_氏名)
                Me.cmbSekJimu_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所資格)
                Me.cmbSekJimuTouroku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録)
                Me.txtSekJimuNo_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録番号)
                Me.txtSekZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_郵便番号)
                Me.cmbSekAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_都道府県)
                Me.txtSekAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_市区郡)
                Me.txtSekAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_区町村)
                Me.txtSekAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_番地)
                Me.txtSekTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_電話番号)

                ' Designer slot 5 is the last person block of the design branch. After it come
                ' only the three designer その他 lines.
                Me.cmbSekShikaku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士資格)
                Me.cmbSekShikakuTouroku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録)
                Me.txtSekShikakuNo_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録番号)
                Me.txtSekComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_会社名)
                Me.txtSekName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_氏名)
                Me.cmbSekJimu_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所資格)
                Me.cmbSekJimuTouroku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録)
                Me.txtSekJimuNo_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録番号)
                Me.txtSekZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_郵便番号)
                Me.cmbSekAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_都道府県)
                Me.txtSekAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_市区郡)
                Me.txtSekAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_区町村)
                Me.txtSekAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_番地)
                Me.txtSekTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_電話番号)
                ' After these three lines control leaves the Select Case and the method ends. In a
                ' design season none of these is written: the _K_ and _C_ controls, the txtKanri,
                ' txtSekou and txtIra lists, the txtBikouKen boxes, and the _iraSel checked
                ' states.
                Me.txtSekEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1)
                Me.txtSekEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等2)
                Me.txtSekEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3)

            ' Construction seasons fill the representative applicant, agent and owner into the _K_
            ' controls, which are separate from the design ones. They add a site supervisor (B2)
            ' and a contractor (C1). The txtShin, _select_, txtKen and txtSek list controls are
            ' the same ones the design branch fills, now read from 建設_ keys. The txtKanri and
            ' txtSekou lists are filled only here, so in design seasons they keep whatever they
            ' last held.
            Case ZALRETRAConstants.Season.建設評価, ZALRETRAConstants.Season.変更建設評価

                'A.再建築等申請者等
                '申請者
                Me.txtComp_kana_K_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名カナ)
                ' Here _K_ marks the construction set of representative boxes, separate from the
                ' design set (txtComp_A1) and the long-term set (txtComp_C_A1). Each of the three
                ' sets is filled only by its own season's branch. A season change therefore fills
                ' a different set of boxes rather than reloading one shared set.
                Me.txtComp_K_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                Me.txtName_kana_K_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名カナ)
                Me.txtName_K_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
                ' The construction applicant reads the same ten fields as the design applicant,
                ' with 建設_ in place of 設計_ in each key.
                Me.txtZip_K_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_郵便番号)
                Me.cmbAdd_K_A1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_都道府県)
                Me.txtAdd_K_A1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_市区郡)
                Me.txtAdd_K_A1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_区町村)
                Me.txtAdd_K_A1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_番地)
                Me.txtTel_K_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_電話番号)

                '代理者
                Me.txtComp_Kana_K_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名カナ)
                ' The construction agent makes ten reads under 建設_代理者_ keys into _K_A2 controls,
                ' mirroring the design agent block.
                Me.txtComp_K_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名)
                Me.txtName_Kana_K_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名カナ)
                Me.txtName_K_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名)
                Me.txtZip_K_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_郵便番号)
                Me.cmbAdd_K_A2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_都道府県)
                Me.txtAdd_K_A2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_市区郡)
                Me.txtAdd_K_A2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_区町村)
                Me.txtAdd_K_A2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_番地)
                Me.txtTel_K_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_電話番号)

                '建築主
                Me.txtComp_Kana_K_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名カナ)
                ' The construction owner makes ten reads under 建設_建築主_ keys into _K_A3 controls,
                ' which closes the A group.
                Me.txtComp_K_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名)
                Me.txtName_Kana_K_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名カナ)
                Me.txtName_K_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名)
                Me.txtZip_K_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_郵便番号)
                Me.cmbAdd_K_A3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_都道府県)
                Me.txtAdd_K_A3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_市区郡)
                Me.txtAdd_K_A3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_区町村)
                Me.txtAdd_K_A3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_番地)
                Me.txtTel_K_A3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_電話番号)

                'B.設計者等
                '設計者
                Me.cmbShikaku_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士資格)
                ' Construction B1 reads the same fourteen designer fields as design B1, with the
                ' 建設_ prefix and _K_B1 controls.
                Me.cmbShikakuTouroku_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録)
                Me.txtShikakuNo_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録番号)
                Me.txtComp_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_会社名)
                Me.txtName_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_氏名)
                Me.cmbJimu_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所資格)
                Me.cmbJimuTouroku_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録)
                Me.txtJimuNo_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録番号)
                Me.txtZip_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_郵便番号)
                Me.cmbAdd_K_B1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_都道府県)
                Me.txtAdd_K_B1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_市区郡)
                Me.txtAdd_K_B1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_区町村)
                Me.txtAdd_K_B1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_番地)
                Me.txtTel_K_B1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_電話番号)

                '工事監理者
                Me.cmbShikaku_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格)
                ' B2 reads the same fourteen fields as B1 under 建設_工事監理者_ keys. The design branch
                ' has no supervisor, so these boxes are written only in construction seasons.
                Me.cmbShikakuTouroku_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録)
                Me.txtShikakuNo_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録番号)
                Me.txtComp_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                Me.txtName_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                Me.cmbJimu_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所資格)
                Me.cmbJimuTouroku_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録)
                Me.txtJimuNo_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録番号)
                Me.txtZip_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_郵便番号)
                Me.cmbAdd_K_B2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_都道府県)
                Me.txtAdd_K_B2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_市区郡)
                Me.txtAdd_K_B2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_区町村)
                Me.txtAdd_K_B2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_番地)
                Me.txtTel_K_B2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_電話番号)


                '工事施工者
                Me.txtComp_K_C1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                Me.txtName_K_C1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                ' The contractor has no kana fields and no architect or office qualification. It
                ' has one 許可登録 kind and its number instead.
                Me.cmbKyoka_K_C1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_許可登録)
                Me.txtKyokaNo_K_C1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_許可登録番号)
                ' The contractor reads ten keys in all: company, name, 許可登録 kind and number,
                ' postal code, four address parts and phone. Its address uses the same prefecture
                ' combo and three text boxes as every other person.
                Me.txtZip_K_C1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_郵便番号)
                Me.cmbAdd_K_C1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_都道府県)
                Me.txtAdd_K_C1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_市区郡)
                Me.txtAdd_K_C1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_区町村)
                Me.txtAdd_K_C1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_番地)
                Me.txtTel_K_C1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_電話番号)

                'Ｃ.備考
                Me.txtBikouKen1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考1)
                ' Construction remarks go to txtBikouKen, separate from the design txtBikouSek
                ' boxes. Here Ken goes with 建設_, while in txtKenComp it goes with 建築主, so the same
                ' letters mean different things in different names.
                Me.txtBikouKen2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考2)
                Me.txtBikouKen3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考3)

                'F.依頼者複数
                '依頼者
                Me.txtShinComp_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ)
                ' These are the same txtShin controls the design branch fills. Example: a refresh
                ' in 設計評価 shows 設計_申請者1_会社名 in txtShinComp_1. After the season becomes 建設評価 and
                ' the page refreshes, the same box shows 建設_申請者1_会社名, and the 設計_ value stays in
                ' the document as it was.
                Me.txtShinComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                Me.txtShinName_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名カナ)
                Me.txtShinName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
                Me.txtShinZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_郵便番号)
                Me.cmbShinAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_都道府県)
                Me.txtShinAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_市区郡)
                Me.txtShinAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_区町村)
                Me.txtShinAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_番地)
                Me.txtShinTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_電話番号)
                ' Same flag as in the design branch, but from the 建設_ key, so each season keeps
                ' its own choice of which applicant appears on page one.
                Me._select_1.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示)


                ' Construction slot 2 makes the same eleven reads as design slot 2, each key
                ' switched from 設計_ to 建設_. The two branches must use the same controls in the
                ' same slots, since both write into one set of boxes.
                Me.txtShinComp_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ)
                Me.txtShinComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名)
                Me.txtShinName_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名カナ)
                Me.txtShinName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名)
                Me.txtShinZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_郵便番号)
                Me.cmbShinAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_都道府県)
                Me.txtShinAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_市区郡)
                Me.txtShinAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_区町村)
                Me.txtShinAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_番地)
                Me.txtShinTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_電話番号)
                ' Example: with 設計_申請者2_第一面に表示 True and 建設_申請者2_第一面に表示 False, _select_2 is checked
                ' after a design refresh and cleared after a construction one.
                Me._select_2.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示)

                Me.txtShinComp_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ)
                Me.txtShinComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名)
                Me.txtShinName_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名カナ)
                Me.txtShinName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名)
                Me.txtShinZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_郵便番号)
                Me.cmbShinAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_都道府県)
                Me.txtShinAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_市区郡)
                Me.txtShinAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_区町村)
                Me.txtShinAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_番地)
                Me.txtShinTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_電話番号)
                Me._select_3.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示)

                Me.txtShinComp_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ)
                Me.txtShinComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名)
                Me.txtShinName_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名カナ)
                Me.txtShinName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名)
                Me.txtShinZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_郵便番号)
                Me.cmbShinAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_都道府県)
                Me.txtShinAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_市区郡)
                Me.txtShinAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_区町村)
                Me.txtShinAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_番地)
                Me.txtShinTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_電話番号)
                Me._select_4.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示)

                ' A control added to a design slot needs a matching line here too. Otherwise a
                ' design value would stay in that box after a switch to a construction season,
                ' shown next to construction values in the same row.
                Me.txtShinComp_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ)
                Me.txtShinComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名)
                Me.txtShinName_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名カナ)
                Me.txtShinName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名)
                Me.txtShinZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_郵便番号)
                Me.cmbShinAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_都道府県)
                Me.txtShinAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_市区郡)
                Me.txtShinAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_区町村)
                Me.txtShinAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_番地)
                Me.txtShinTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_電話番号)
                Me._select_5.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示)
                ' These その他 lines share the txtShinEtc controls with the design branch and are
                ' read from 建設_ keys here.
                Me.txtShinEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1)
                Me.txtShinEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等2)
                Me.txtShinEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3)

                '建築主
                Me.txtKenComp_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ)
                ' The owner slots again share txtKen controls with the design branch. Example:
                ' txtKenName_1 holds 設計_建築主1_氏名 after a design refresh and 建設_建築主1_氏名 after a
                ' construction one.
                Me.txtKenComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_会社名)
                Me.txtKenName_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_氏名カナ)
                Me.txtKenName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_氏名)
                Me.txtKenZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_郵便番号)
                Me.cmbKenAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_都道府県)
                Me.txtKenAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_市区郡)
                Me.txtKenAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_区町村)
                Me.txtKenAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_番地)
                Me.txtKenTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_電話番号)

                Me.txtKenComp_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ)
                Me.txtKenComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_会社名)
                Me.txtKenName_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_氏名カナ)
                Me.txtKenName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_氏名)
                Me.txtKenZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_郵便番号)
                Me.cmbKenAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_都道府県)
                Me.txtKenAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_市区郡)
                Me.txtKenAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_区町村)
                Me.txtKenAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_番地)
                Me.txtKenTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_電話番号)

                Me.txtKenComp_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ)
                Me.txtKenComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_会社名)
                Me.txtKenName_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_氏名カナ)
                Me.txtKenName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_氏名)
                Me.txtKenZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_郵便番号)
                Me.cmbKenAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_都道府県)
                Me.txtKenAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_市区郡)
                Me.txtKenAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_区町村)
                Me.txtKenAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_番地)
                Me.txtKenTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_電話番号)

                Me.txtKenComp_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ)
                Me.txtKenComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_会社名)
                Me.txtKenName_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_氏名カナ)
                Me.txtKenName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_氏名)
                Me.txtKenZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_郵便番号)
                Me.cmbKenAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_都道府県)
                Me.txtKenAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_市区郡)
                Me.txtKenAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_区町村)
                Me.txtKenAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_番地)
                Me.txtKenTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_電話番号)

                Me.txtKenComp_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ)
                Me.txtKenComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_会社名)
                Me.txtKenName_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_氏名カナ)
                Me.txtKenName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_氏名)
                Me.txtKenZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_郵便番号)
                Me.cmbKenAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_都道府県)
                Me.txtKenAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_市区郡)
                Me.txtKenAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_区町村)
                Me.txtKenAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_番地)
                Me.txtKenTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_電話番号)
                ' The owner その他 lines are read under 建設_ keys into the same txtKenEtc boxes the
                ' design branch uses.
                Me.txtKenEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1)
                Me.txtKenEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等2)
                Me.txtKenEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3)

                '設計者
                Me.cmbSekShikaku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士資格)
                ' The designer slots share txtSek and cmbSek controls with the design branch. Only
                ' the 建設_ prefix differs, so a construction refresh replaces every designer value
                ' the design branch had shown.
                Me.cmbSekShikakuTouroku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録)
                Me.txtSekShikakuNo_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録番号)
                Me.txtSekComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_会社名)
                Me.txtSekName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_氏名)
                Me.cmbSekJimu_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所資格)
                Me.cmbSekJimuTouroku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録)
                Me.txtSekJimuNo_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録番号)
                Me.txtSekZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_郵便番号)
                Me.cmbSekAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_都道府県)
                Me.txtSekAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_市区郡)
                Me.txtSekAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_区町村)
                Me.txtSekAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_番地)
                Me.txtSekTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_電話番号)

                Me.cmbSekShikaku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士資格)
                Me.cmbSekShikakuTouroku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録)
                Me.txtSekShikakuNo_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録番号)
                Me.txtSekComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_会社名)
                Me.txtSekName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_氏名)
                Me.cmbSekJimu_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所資格)
                Me.cmbSekJimuTouroku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録)
                Me.txtSekJimuNo_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録番号)
                Me.txtSekZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_郵便番号)
                Me.cmbSekAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_都道府県)
                Me.txtSekAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_市区郡)
                Me.txtSekAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_区町村)
                Me.txtSekAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_番地)
                Me.txtSekTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_電話番号)

                Me.cmbSekShikaku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士資格)
                Me.cmbSekShikakuTouroku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録)
                Me.txtSekShikakuNo_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録番号)
                Me.txtSekComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_会社名)
                Me.txtSekName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_氏名)
                Me.cmbSekJimu_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所資格)
                Me.cmbSekJimuTouroku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録)
                Me.txtSekJimuNo_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録番号)
                Me.txtSekZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_郵便番号)
                Me.cmbSekAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_都道府県)
                Me.txtSekAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_市区郡)
                Me.txtSekAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_区町村)
                Me.txtSekAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_番地)
                Me.txtSekTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_電話番号)

                Me.cmbSekShikaku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士資格)
                Me.cmbSekShikakuTouroku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録)
                Me.txtSekShikakuNo_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録番号)
                Me.txtSekComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_会社名)
                Me.txtSekName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_氏名)
                Me.cmbSekJimu_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所資格)
                Me.cmbSekJimuTouroku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録)
                Me.txtSekJimuNo_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録番号)
                Me.txtSekZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_郵便番号)
                Me.cmbSekAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_都道府県)
                Me.txtSekAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_市区郡)
                Me.txtSekAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_区町村)
                Me.txtSekAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_番地)
                Me.txtSekTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_電話番号)

                Me.cmbSekShikaku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士資格)
                Me.cmbSekShikakuTouroku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録)
                Me.txtSekShikakuNo_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録番号)
                Me.txtSekComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_会社名)
                Me.txtSekName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_氏名)
                Me.cmbSekJimu_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所資格)
                Me.cmbSekJimuTouroku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録)
                Me.txtSekJimuNo_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録番号)
                Me.txtSekZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_郵便番号)
                Me.cmbSekAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_都道府県)
                Me.txtSekAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_市区郡)
                Me.txtSekAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_区町村)
                Me.txtSekAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_番地)
                Me.txtSekTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_電話番号)
                ' These are the designer その他 lines under 建設_. After them the construction branch
                ' goes on to the supervisor and contractor lists, which the design branch does not
                ' have.
                Me.txtSekEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1)
                Me.txtSekEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等2)
                Me.txtSekEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3)

                '工事監理者
                Me.cmbKanriShikaku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格)
                ' The five supervisor slots repeat the B2 fields. They and their three その他 lines
                ' exist only for construction seasons.
                Me.cmbKanriShikakuTouroku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録)
                ' Supervisor slot N pairs _N controls with 工事監理者N keys. The unnumbered 工事監理者 keys
                ' read into the _K_B2 boxes above are a different record, and nothing here copies
                ' between them.
                Me.txtKanriShikakuNo_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録番号)
                Me.txtKanriComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_会社名)
                Me.txtKanriName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_氏名)
                Me.cmbKanriJimu_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所資格)
                Me.cmbKanriJimuTouroku_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録)
                Me.txtKanriJimuNo_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録番号)
                Me.txtKanriZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_郵便番号)
                Me.cmbKanriAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_都道府県)
                Me.txtKanriAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_市区郡)
                Me.txtKanriAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_区町村)
                Me.txtKanriAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_番地)
                Me.txtKanriTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_電話番号)

                ' Supervisor slot 2 makes fourteen reads, as slot 1 does. Like designer slots,
                ' supervisor slots have no 第一面に表示 flag.
                Me.cmbKanriShikaku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格)
                Me.cmbKanriShikakuTouroku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録)
                Me.txtKanriShikakuNo_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録番号)
                Me.txtKanriComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_会社名)
                Me.txtKanriName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_氏名)
                Me.cmbKanriJimu_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所資格)
                Me.cmbKanriJimuTouroku_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録)
                Me.txtKanriJimuNo_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録番号)
                Me.txtKanriZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_郵便番号)
                Me.cmbKanriAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_都道府県)
                Me.txtKanriAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_市区郡)
                Me.txtKanriAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_区町村)
                Me.txtKanriAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_番地)
                Me.txtKanriTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_電話番号)

                Me.cmbKanriShikaku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格)
                Me.cmbKanriShikakuTouroku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録)
                Me.txtKanriShikakuNo_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録番号)
                Me.txtKanriComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_会社名)
                Me.txtKanriName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_氏名)
                Me.cmbKanriJimu_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所資格)
                Me.cmbKanriJimuTouroku_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録)
                Me.txtKanriJimuNo_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録番号)
                Me.txtKanriZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_郵便番号)
                Me.cmbKanriAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_都道府県)
                Me.txtKanriAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_市区郡)
                Me.txtKanriAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_区町村)
                Me.txtKanriAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_番地)
                Me.txtKanriTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_電話番号)

                Me.cmbKanriShikaku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格)
                Me.cmbKanriShikakuTouroku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録)
                Me.txtKanriShikakuNo_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録番号)
                Me.txtKanriComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_会社名)
                Me.txtKanriName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_氏名)
                Me.cmbKanriJimu_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所資格)
                Me.cmbKanriJimuTouroku_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録)
                Me.txtKanriJimuNo_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録番号)
                Me.txtKanriZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_郵便番号)
                Me.cmbKanriAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_都道府県)
                Me.txtKanriAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_市区郡)
                Me.txtKanriAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_区町村)
                Me.txtKanriAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_番地)
                Me.txtKanriTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_電話番号)

                Me.cmbKanriShikaku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格)
                Me.cmbKanriShikakuTouroku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録)
                Me.txtKanriShikakuNo_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録番号)
                Me.txtKanriComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_会社名)
                Me.txtKanriName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_氏名)
                Me.cmbKanriJimu_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所資格)
                Me.cmbKanriJimuTouroku_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録)
                Me.txtKanriJimuNo_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録番号)
                Me.txtKanriZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_郵便番号)
                Me.cmbKanriAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_都道府県)
                Me.txtKanriAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_市区郡)
                Me.txtKanriAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_区町村)
                Me.txtKanriAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_番地)
                Me.txtKanriTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_電話番号)
                Me.txtKanriEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1)
                Me.txtKanriEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等2)
                Me.txtKanriEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3)

                '工事施工者
                Me.txtSekouComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_会社名)
                Me.txtSekouName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_氏名)
                ' Contractor slots follow C1: company, name, 許可登録 kind and number, address and
                ' phone, with no kana.
                Me.cmbSekouKyoka_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録)
                ' Contractor slot N pairs _N controls with 工事施工者N keys, separate from the
                ' unnumbered 工事施工者 keys shown in the _K_C1 boxes. Sekou here means the contractor,
                ' and Sek alone means the designer.
                Me.txtSekouKyokaNo_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録番号)
                Me.txtSekouZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_郵便番号)
                Me.cmbSekouAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_都道府県)
                Me.txtSekouAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_市区郡)
                Me.txtSekouAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_区町村)
                Me.txtSekouAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_番地)
                Me.txtSekouTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号)

                ' Each contractor slot reads the same ten fields as C1, in the same order.
                Me.txtSekouComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_会社名)
                Me.txtSekouName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_氏名)
                Me.cmbSekouKyoka_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録)
                Me.txtSekouKyokaNo_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録番号)
                Me.txtSekouZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_郵便番号)
                Me.cmbSekouAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_都道府県)
                Me.txtSekouAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_市区郡)
                Me.txtSekouAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_区町村)
                Me.txtSekouAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_番地)
                Me.txtSekouTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号)

                Me.txtSekouComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_会社名)
                Me.txtSekouName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_氏名)
                Me.cmbSekouKyoka_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録)
                Me.txtSekouKyokaNo_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録番号)
                Me.txtSekouZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_郵便番号)
                Me.cmbSekouAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_都道府県)
                Me.txtSekouAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_市区郡)
                Me.txtSekouAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_区町村)
                Me.txtSekouAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_番地)
                Me.txtSekouTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号)

                Me.txtSekouComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_会社名)
                Me.txtSekouName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_氏名)
                Me.cmbSekouKyoka_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録)
                Me.txtSekouKyokaNo_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録番号)
                Me.txtSekouZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_郵便番号)
                Me.cmbSekouAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_都道府県)
                Me.txtSekouAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_市区郡)
                Me.txtSekouAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_区町村)
                Me.txtSekouAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_番地)
                Me.txtSekouTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号)

                Me.txtSekouComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_会社名)
                Me.txtSekouName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_氏名)
                Me.cmbSekouKyoka_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録)
                Me.txtSekouKyokaNo_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録番号)
                Me.txtSekouZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_郵便番号)
                Me.cmbSekouAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_都道府県)
                Me.txtSekouAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_市区郡)
                Me.txtSekouAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_区町村)
                Me.txtSekouAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_番地)
                Me.txtSekouTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号)
                ' These are the last lines of the construction branch. In a construction season
                ' none of these is written: the unsuffixed design representative boxes, the _C_
                ' and txtIra controls, the txtBikouSek boxes, and the _iraSel checked states.
                Me.txtSekouEtc1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1)
                Me.txtSekouEtc2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等2)
                Me.txtSekouEtc3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3)

            ' Long-term seasons fill only the representative 依頼者 and agent (the _C_ controls) and
            ' five 依頼者 slots. No owner, designer, supervisor, contractor, remarks or その他 lines are
            ' read here. The slot flags go to _iraSel1 to _iraSel5, whose captions were set by
            ' document style at the top.
            Case ZALRETRAConstants.Season.長期優良住宅, ZALRETRAConstants.Season.長期優良住宅変更
                'A.依頼者等
                '依頼者
                Me.txtComp_kana_C_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ)
                ' The representative 依頼者 reads the same ten fields as the applicants in the other
                ' branches, under 長期_依頼者_ keys. They go into _C_A1 controls that no other branch
                ' writes.
                Me.txtComp_C_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                Me.txtName_kana_C_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名カナ)
                Me.txtName_C_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                Me.txtZip_C_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_郵便番号)
                Me.cmbAdd_C_A1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                Me.txtAdd_C_A1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                Me.txtAdd_C_A1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                Me.txtAdd_C_A1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                Me.txtTel_C_A1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_電話番号)

                '代理者
                Me.txtComp_kana_C_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名カナ)
                ' The long-term agent box is spelled with a lowercase kana where the design agent
                ' uses Kana. VB ignores the difference, and the _C_A2 suffix is what keeps this
                ' box apart.
                Me.txtComp_C_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
                Me.txtName_kana_C_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名カナ)
                Me.txtName_C_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
                Me.txtZip_C_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_郵便番号)
                Me.cmbAdd_C_A2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
                Me.txtAdd_C_A2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
                Me.txtAdd_C_A2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
                Me.txtAdd_C_A2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
                Me.txtTel_C_A2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_電話番号)

                '依頼者複数
                '依頼者
                Me.txtIraComp_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ)
                ' Five 依頼者 slots follow, using txtIra and cmbIraAdd controls that only this branch
                ' writes. Each slot reads ten text keys and one flag, the same eleven reads as an
                ' 申請者 slot, but into controls of its own.
                Me.txtIraComp_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                Me.txtIraName_K_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名カナ)
                Me.txtIraName_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                Me.txtIraZip_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_郵便番号)
                Me.cmbIraAdd_1_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                Me.txtIraAdd_1_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                Me.txtIraAdd_1_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                Me.txtIraAdd_1_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                Me.txtIraTel_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_電話番号)
                ' The key is the same 長期_依頼者N_第一面に表示 under every document style. Only the caption
                ' changes: under 旧基準 it also names the 依頼書 cover.
                Me._iraSel1.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)

                ' Slot N pairs _N controls and _iraSelN with 依頼者N keys. Both numbers must change
                ' together when a line is copied.
                Me.txtIraComp_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ)
                Me.txtIraComp_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                Me.txtIraName_K_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名カナ)
                Me.txtIraName_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                Me.txtIraZip_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_郵便番号)
                Me.cmbIraAdd_2_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                Me.txtIraAdd_2_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                Me.txtIraAdd_2_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                Me.txtIraAdd_2_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                Me.txtIraTel_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_電話番号)
                ' Example: with 長期_依頼者2_第一面に表示 True, _iraSel2 is checked. Its caption has two or
                ' three lines depending on the document style set at the top of this method. The
                ' checked state does not depend on style.
                Me._iraSel2.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)

                Me.txtIraComp_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ)
                Me.txtIraComp_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                Me.txtIraName_K_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名カナ)
                Me.txtIraName_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                Me.txtIraZip_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_郵便番号)
                Me.cmbIraAdd_3_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                Me.txtIraAdd_3_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                Me.txtIraAdd_3_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                Me.txtIraAdd_3_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                Me.txtIraTel_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_電話番号)
                Me._iraSel3.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)

                ' As in the other lists, all five slots are rewritten on every long-term refresh
                ' whether or not the document holds data for them.
                Me.txtIraComp_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ)
                Me.txtIraComp_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                Me.txtIraName_K_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名カナ)
                Me.txtIraName_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                Me.txtIraZip_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_郵便番号)
                Me.cmbIraAdd_4_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                Me.txtIraAdd_4_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                Me.txtIraAdd_4_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                Me.txtIraAdd_4_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                Me.txtIraTel_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_電話番号)
                Me._iraSel4.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)

                ' Slot 5 ends the long-term branch and the method. In a long-term season none of
                ' these is written: the design and construction boxes, the txtShin, txtKen,
                ' txtSek, txtKanri and txtSekou lists, and the _select_ checked states.
                Me.txtIraComp_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ)
                Me.txtIraComp_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                Me.txtIraName_K_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名カナ)
                Me.txtIraName_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                Me.txtIraZip_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_郵便番号)
                Me.cmbIraAdd_5_1.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                Me.txtIraAdd_5_2.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                Me.txtIraAdd_5_3.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                Me.txtIraAdd_5_4.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                Me.txtIraTel_5.Text = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_電話番号)
                ' This is the last write of the method. Nothing after the End Select reads back
                ' what the controls now hold or saves it to the document.
                Me._iraSel5.Checked = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)

        End Select

    End Sub

#End Region

End Class

End Namespace
