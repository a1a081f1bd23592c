Option Compare Text
Imports System.Windows.Forms
Imports ZALRETRA.frmTool
Imports ZALRETRA.WorksheetParts
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports ZALRETRA.Utiltys
Imports ZALRETRA.DocumentObjects
Namespace ZALRETRA
''' <summary>
''' Form page that moves values between the document's measurement store and text boxes. RefreshPage
''' fills the boxes and lends the note panel to the main window. StorePage writes the boxes back,
''' derives the evaluation-method flag strings and split certificate-number keys, takes the note
''' panel back and syncs the long-term template. StorePage assumes RefreshPage ran first, since it
''' reparents the note panel that RefreshPage moved out.
''' </summary>
Public Class UseSituation
    Inherits WorkPageFormBase

    ''' <summary>
    ''' Runs only InitializeComponent, so the design, tab-index and header-color passes and LoadData
    ''' are all skipped on this path.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)

        ' InitializeComponent must run before the design, tab-index and header-color passes,
        ' because those walk the created controls.
        MyBase.New(root, workpageKeyValue)

        InitializeComponent()

        InitializeControlDesignSettings(Me)
        InitializeTabIndex(Me)

        ' Header coloring runs after the design pass. Where both touch the same label, the header
        ' colors set here are the ones that remain. Labels added after construction are never
        ' recolored.
        LoadData()

    End Sub

    '初期ロード
    Protected Sub LoadData()
        ' No document values are read here. The boxes are filled only in RefreshPage.
        SetHeaderColor(Me)
    End Sub

    'ヘッダーの色をつける
    Private Sub SetHeaderColor(ByVal _control As System.Windows.Forms.Control)
        ' Recursion enters Panels only. Labels inside a GroupBox or another container type are not
        ' recolored.
        For Each n As Object In _control.Controls
            ' n is typed Object, so n.Name, n.BackColor and n.ForeColor below are late-bound
            ' calls. They resolve because this branch only sees Labels.
            If TypeOf (n) Is Label Then
                ' Option Compare Text makes this prefix test case-insensitive.
                If Mid(CType(n, Label).Name, 1, 7) = "_header" Then
                    ' Mid from position 2 skips the leading underscore. A further underscore, as
                    ' in "_header1_1", selects the second-level colors. "_header1" gets the
                    ' first-level colors.
                    If InStr(Mid(n.Name, 2), "_") Then
                        ' The InStr result is an Integer position used as a Boolean. 0 (no further
                        ' underscore) is False, and any position is True.
                        n.BackColor = ZALRETRAConstants.Headline2BackColor
                        n.ForeColor = ZALRETRAConstants.Headline2ForeColor
                    Else
                        ' Any "_header" label with no later underscore lands here, for example
                        ' "_header3" or "_headerTitle".
                        n.BackColor = ZALRETRAConstants.Headline1BackColor
                        n.ForeColor = ZALRETRAConstants.Headline1ForeColor
                    End If
                End If
            ElseIf TypeOf (n) Is Panel Then
                Dim t As Panel = CType(n, Panel)
                ' An empty panel would add nothing, so the count test only saves a call. Nested
                ' panels are walked at any depth.
                If t.Controls.Count > 0 Then
                    SetHeaderColor(t)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The box suffixes _1 to _5 map in order to 特任, 型式, 認証書, 確認書 and 証明書 for the section given by
    ''' the first digit. Sections 3 and 5 have no boxes on this page.
    ''' </summary>
    Public Overrides Sub RefreshPage()

        MyBase.RefreshPage()

        ' GetValue results go straight into Text, so whatever string the store holds, including an
        ' empty one, replaces the box contents.
        _number1_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任1)
        _number1_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式1)
        _number1_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書1)
        _number1_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書1)
        _number1_5.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書1)

        _number2_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任2)
        _number2_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式2)
        _number2_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書2)
        _number2_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書2)
        _number2_5.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書2)

        _number4_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任4)
        _number4_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式4)
        _number4_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書4)
        _number4_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書4)
        _number4_5.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書4)

        _number6_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任6)
        ' Section 6 has four 型式 boxes, 6_2_1 to 6_2_4, mapped to the keys 型式6_1 to 型式6_4.
        _number6_2_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_1)
        _number6_2_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_2)
        _number6_2_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_3)
        _number6_2_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_4)
        _number6_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書6)
        _number6_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書6)
        _number6_5.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書6)

        '７はH28基準専用
        Select Case _document.Properties.ApplicationDtStyle
            ' Only these three styles hide the section 7 panel. Every other style, through Case
            ' Else, shows it and refills its boxes.
            Case ApplicationDtStyle.旧基準, ApplicationDtStyle.新基準, ApplicationDtStyle.評価基準H25年度版
                Panel1.Visible = False
            Case Else

                Panel1.Visible = True

                ' When Panel1 is hidden, these boxes are not refreshed, yet StorePage still writes
                ' their text to the section-7 keys.
                _number7_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任7)
                _number7_2_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_1)
                _number7_2_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_2)
                _number7_2_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_3)
                _number7_2_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_4)
                _number7_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書7)
                _number7_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書7)
                _number7_5.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書7)
        End Select


        ' The note panel is moved into the main window's free panel while this page is shown.
        ' StorePage moves it back.
        _root.MainWindow.UseFreeContentsPanel = True
        ' The free panel is sized to the note before the reparent, so the free panel keeps the
        ' note's design-time size. Dock Fill then stretches the note to match that panel.
        _root.MainWindow.FreeContentsPanel.Size = _useSituationNote.Size
        _useSituationNote.Parent = _root.MainWindow.FreeContentsPanel

        _useSituationNote.Dock = System.Windows.Forms.DockStyle.Fill
        _useSituationNote.Visible = True

    End Sub

    ''' <summary>
    ''' Joins base and cnn with one comma, only when both are non-empty. A Nothing cnn counts as
    ''' empty. For example, ("A","B") gives "A,B", ("","B") gives "B" and ("A","") gives "A".
    ''' </summary>
    Private Function textCnn(ByVal base As String, ByVal cnn As String) As String
        If cnn Is Nothing Then cnn = ""
        Return base & If(cnn.Length > 0, If(base.Length > 0, ",", "") & cnn, "")
    End Function

    ''' <summary>
    ''' Order: base store, raw trimmed values, then per-section flags and split numbers, then the
    ''' note panel returns, then the template sync. The flag and split steps read the boxes again
    ''' rather than the stored values.
    ''' </summary>
    Public Overrides Sub StorePage()

        MyBase.StorePage()

        ' Stored values are trimmed. The derived certificate numbers below are taken from the
        ' untrimmed box text, so they can keep surrounding spaces.
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任1, _number1_1.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式1, _number1_2.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書1, _number1_3.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書1, _number1_4.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書1, _number1_5.Text.Trim)

        _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任2, _number2_1.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式2, _number2_2.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書2, _number2_3.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書2, _number2_4.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書2, _number2_5.Text.Trim)

        _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任4, _number4_1.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式4, _number4_2.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書4, _number4_3.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書4, _number4_4.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書4, _number4_5.Text.Trim)

        _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任6, _number6_1.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_1, _number6_2_1.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_2, _number6_2_2.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_3, _number6_2_3.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_4, _number6_2_4.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書6, _number6_3.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書6, _number6_4.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書6, _number6_5.Text.Trim)

        ' Section 7 is stored whatever the standard, but no flags or split numbers are derived
        ' from it.
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任7, _number7_1.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_1, _number7_2_1.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_2, _number7_2_2.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_3, _number7_2_3.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_4, _number7_2_4.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書7, _number7_3.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書7, _number7_4.Text.Trim)
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書7, _number7_5.Text.Trim)

        '① ―――――――――――――――――――――――――――
        Dim Bits As String = ""
        ' Bits and CheckBit are reused and reset for each section block below.
        Dim CheckBit As String = ""

        ' Evaluation-method flags for section 1 are stored under the 3_1 keys. Position 2 is set
        ' by 特認, position 3 by 型式 and position 4 by 認証書. 確認書 and 証明書 never change the flags.
        Bits = "0000"
        CheckBit = ""
        ' The three checks run in this order, so the last non-empty field wins CheckBit. 型式 beats
        ' 認証書, which beats 特認. CheckBit takes the untrimmed text.
        If _number1_1.Text.Trim.Length > 0 Then
            ' The flags accumulate. For example, filling 特認 and 型式 gives "0100", then "0110".
            Bits = BitAnd(Bits, "0100")
            CheckBit = _number1_1.Text
        End If
        If _number1_3.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0001")
            CheckBit = _number1_3.Text
        End If
        If _number1_2.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0010")
            CheckBit = _number1_2.Text
        End If
        ' "1000" marks that no number was entered, and the derived number keys are cleared.
        If Bits = "0000" Then
            ' The "1000" case is the only path that blanks the split-number keys. When a number is
            ' entered, the keys are overwritten below instead.
            Bits = "1000"
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_1, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_2, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_3, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_4, "")
        End If
        ' A stored value that is not four characters long, such as the empty value of a fresh
        ' document, is ignored, and the computed Bits is stored as it is.
        Dim bitValue As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1)
        ' The stored first character always overrides the computed one, including the "1" of
        ' "1000". Only positions 2 to 4 come from this page.
        If bitValue.Length = 4 Then
            ' For example, a stored "1000" plus a 型式 entry gives a computed "0010" and a stored
            ' "1010". A stored "0110" with all boxes empty turns the computed "1000" into "0000".
            Bits = bitValue(0) & Bits.Substring(1)
        End If
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法3_1, Bits)
        ' The split is on ",", and the pieces are not trimmed. Only the first four pieces are
        ' kept. For example, "A,B,C,D,E" stores A to D and drops E.
        If CheckBit.Length > 0 Then
            ' VB Split returns at least one element for a non-empty string, so list(0) always
            ' exists. A single piece such as "A" stores "A" and blanks keys 2 to 4.
            Dim list() As String = Split(CheckBit, ",")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_1, If(list.Length > 0, list(0), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_2, If(list.Length > 1, list(1), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_3, If(list.Length > 2, list(2), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_4, If(list.Length > 3, list(3), ""))
        End If


        ' This is the same rule as section 1, using the 1_1 keys. Only two split pieces are kept.
        Bits = "0000"
        CheckBit = ""
        ' Section 2 uses the same three-check order, so 型式 text still wins CheckBit over 認証書 and
        ' 特任.
        If _number2_1.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0100")
            CheckBit = _number2_1.Text
        End If
        If _number2_3.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0001")
            CheckBit = _number2_3.Text
        End If
        If _number2_2.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0010")
            CheckBit = _number2_2.Text
        End If
        If Bits = "0000" Then
            Bits = "1000"
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_1, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_2, "")
        End If
        bitValue = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1)
        If bitValue.Length = 4 Then
            Bits = bitValue(0) & Bits.Substring(1)
        End If
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_1, Bits)
        If CheckBit.Length > 0 Then
            ' For example, "A,B,C" stores A and B. C is dropped.
            Dim list() As String = Split(CheckBit, ",")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_1, If(list.Length > 0, list(0), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_2, If(list.Length > 1, list(1), ""))
        End If


        ' This is the same rule as section 1, using the 4_1 keys. Only two split pieces are kept.
        Bits = "0000"
        CheckBit = ""
        ' Section 4 repeats the same order and override rule, storing under the 4_1 keys.
        If _number4_1.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0100")
            CheckBit = _number4_1.Text
        End If
        If _number4_3.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0001")
            CheckBit = _number4_3.Text
        End If
        If _number4_2.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0010")
            CheckBit = _number4_2.Text
        End If
        If Bits = "0000" Then
            Bits = "1000"
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_1, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_2, "")
        End If
        bitValue = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_1)
        If bitValue.Length = 4 Then
            Bits = bitValue(0) & Bits.Substring(1)
        End If
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法4_1, Bits)
        If CheckBit.Length > 0 Then
            Dim list() As String = Split(CheckBit, ",")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_1, If(list.Length > 0, list(0), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_2, If(list.Length > 1, list(1), ""))
        End If


        ' Section 6 uses the 5_1 keys. Caller holds the 特認 or 認証書 text, with 認証書 winning. TypeBits
        ' joins every non-empty 型式 box with ",".
        Bits = "0000"
        ' Caller and TypeBits are kept apart so that 型式 numbers can take priority over 特認 and 認証書
        ' when the split keys are chosen below.
        Dim Caller As String = ""
        Dim TypeBits As String = ""
        CheckBit = ""
        If _number6_1.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0100")
            Caller = _number6_1.Text
        End If
        If _number6_3.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0001")
            Caller = _number6_3.Text
        End If
        ' Each filled 型式 box sets the same flag. For example, "X" in 6_2_1 and "Y" in 6_2_3 give
        ' TypeBits "X,Y". A box whose own text holds commas adds more pieces.
        If _number6_2_1.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0010")
            TypeBits = TypeBits & If(TypeBits.Length > 0, ",", "") & _number6_2_1.Text
        End If
        If _number6_2_2.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0010")
            TypeBits = TypeBits & If(TypeBits.Length > 0, ",", "") & _number6_2_2.Text
        End If
        If _number6_2_3.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0010")
            TypeBits = TypeBits & If(TypeBits.Length > 0, ",", "") & _number6_2_3.Text
        End If
        If _number6_2_4.Text.Trim.Length > 0 Then
            Bits = BitAnd(Bits, "0010")
            TypeBits = TypeBits & If(TypeBits.Length > 0, ",", "") & _number6_2_4.Text
        End If

        ' Exactly one of the three branches runs. Any non-zero Bits means a 型式 box filled
        ' TypeBits, or a 特認 or 認証書 box filled Caller.
        If Bits = "0000" Then
            Bits = "1000"
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_1, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_2, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_3, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_4, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_5, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_6, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_7, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_8, "")
        ElseIf TypeBits.Length > 0 Then
            Dim list() As String = Split(TypeBits, ",")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_1, If(list.Length > 0, list(0), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_2, If(list.Length > 1, list(1), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_3, If(list.Length > 2, list(2), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_4, If(list.Length > 3, list(3), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_5, If(list.Length > 4, list(4), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_6, If(list.Length > 5, list(5), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_7, If(list.Length > 6, list(6), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_8, If(list.Length > 7, list(7), ""))
        ElseIf Caller.Length > 0 Then
            Dim list() As String = Split(Caller, ",")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_1, If(list.Length > 0, list(0), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_2, If(list.Length > 1, list(1), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_3, If(list.Length > 2, list(2), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_4, If(list.Length > 3, list(3), ""))
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_5, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_6, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_7, "")
            _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_8, "")
        End If
        ' The same first-character override as section 1 applies to the 5_1 flags.
        bitValue = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_1)
        If bitValue.Length = 4 Then
            Bits = bitValue(0) & Bits.Substring(1)
        End If
        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法5_1, Bits)

        'free contentsの格納
        _useSituationNote.Visible = False
        ' This reverses the reparent done in RefreshPage. Dock is left as Fill, and the note stays
        ' hidden until the next RefreshPage.
        _useSituationNote.Parent = Me
        _root.MainWindow.UseFreeContentsPanel = False

        ' The sync runs after all values and flags are stored, so the template reads the updated
        ' numbers.
        Select Case _document.Properties.ApplicationDtStyle
            ' Only 旧基準 uses the plain page key. Every other style, including the other two that
            ' hide section 7, uses the ERI key.
            Case ApplicationDtStyle.旧基準
                _document.TemplateLongTerm.SyncLongTerm(WorkPageKeys.長期_活用状況)
            Case Else
                _document.TemplateLongTerm.SyncLongTerm(WorkPageKeys.長期_活用状況_ERI用)
        End Select

    End Sub

    ''' <summary>
    ''' Despite the name, this sets each position to "1" wherever bits2 has "1" and keeps the other
    ''' positions of bits1. For example, "0100" with "0001" gives "0101". If either string is not
    ''' exactly four characters long, bits1 is returned unchanged.
    ''' </summary>
    Private Function BitAnd(ByVal bits1 As String, ByVal bits2 As String) As String

        ' The four-character check keeps the Mid calls below within range.
        If bits1.Length = 4 AndAlso bits2.Length = 4 Then
            For i As Integer = 1 To 4
                If Mid(bits2, i, 1) = "1" Then
                    ' The Mid statement rewrites the local copy. Strings are immutable and bits1
                    ' is passed ByVal, so the caller's string is never changed. Only the return
                    ' value carries the result.
                    Mid(bits1, i, 1) = "1"
                End If
            Next i
        End If

        Return bits1

    End Function

End Class
End Namespace
