Option Compare Text

Imports System.Xml

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

    ''' <summary>
    ''' Copies evaluation methods (HYOUKA_ elements) and certificate numbers (NINTEI_ elements) from
    ''' dataNode into _document.Mearsurement. Two layouts are accepted: items grouped under the
    ''' category elements hh_jyutou and hh_jyuko, or items listed directly under dataNode. Only
    ''' SetValue calls for items that are found and accepted change anything. Keys with no matching
    ''' element keep the values they already held.
    ''' </summary>
    Private Sub jikohyouka_hyoukahouhou(ByVal dataNode As XmlElement)
        ' The layout is chosen from the first child alone, so dataNode must have at least one
        ' child, and a grouped file must list hh_jyutou first. If any other element comes first,
        ' hh_jyuko included, the whole node takes the flat path below. There the category elements
        ' match no case and their items are never read. Under Option Compare Text this comparison
        ' and every Select Case on element names ignore case, so "HH_JYUTOU" or "hyouka_1_1" also
        ' match.
        If dataNode.ChildNodes(0).Name = "hh_jyutou" Then
            ' Each child is cast to XmlElement, so only element children are allowed here.
            For Each elem As XmlElement In dataNode.ChildNodes
                ' Only the two category names below are read. Any other child in the grouped
                ' layout is ignored along with everything under it.
                Select Case elem.Name
                    ' An item is read only under the category that lists it. For example,
                    ' HYOUKA_2_1 placed here matches no case and is ignored, because it is listed
                    ' under hh_jyuko. The same goes for HYOUKA_2_5 placed under hh_jyuko.
                    Case "hh_jyutou"
                        ' Elements are handled in file order, and each one writes straight away.
                        ' If an item appears twice, the later one wins. For HYOUKA_ items, only a
                        ' later value that passes the length check replaces an earlier one.
                        For Each elem2 As XmlElement In elem.ChildNodes
                            ' The name tested is the element's qualified name, so a child written
                            ' with a namespace prefix, such as p:HYOUKA_1_1, matches no case and
                            ' is skipped. An element whose name is not listed under this category
                            ' passes through the Select Case without error and changes no key.
                            Select Case elem2.Name
                                ' An evaluation method is stored only when its trimmed text is
                                ' exactly four characters long, and the untrimmed text is what
                                ' gets stored. For example, "ABCD" and " ABCD " are both stored as
                                ' written. "", "ABC" or "ABCDE" leave the key with its previous
                                ' value rather than clearing it. Every HYOUKA_ case in both
                                ' layouts follows this rule.
                                Case "HYOUKA_1_1"
                                    ' InnerText joins the text of every descendant node, so nested
                                    ' markup is flattened before the test. For example, an
                                    ' HYOUKA_1_1 holding "AB" followed by a child element holding
                                    ' "CD" yields "ABCD", which has four characters and is stored.
                                    Dim hyouka As String = elem2.InnerText
                                    ' Trim strips white space only at the two ends, and spaces
                                    ' inside count toward the four. "A BC" trims to four
                                    ' characters and is stored, while "AB C D" trims to six and is
                                    ' rejected.
                                    If hyouka.Trim.Length = 4 Then
                                        ' 評価方法1_1 is also written by the flat layout's HYOUKA_1_1
                                        ' case. Only one layout runs per call, so within a grouped
                                        ' call this case is the only source for the key.
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_1, hyouka)
                                    End If
                                ' Certificate numbers are comma-separated and spread over a fixed
                                ' number of slots, two here. Every slot is always written, so a
                                ' missing piece clears its key. For example, "A,B" gives "A" and
                                ' "B", "A" gives "A" and "", and an empty element gives "" and "".
                                ' Pieces past the last slot are dropped, so "A,B,C" keeps only "A"
                                ' and "B". Pieces are not trimmed, so "A, B" stores " B" in the
                                ' second slot.
                                Case "NINTEI_1_1"
                                    ' A tmp declared inside a Case block is scoped to that block.
                                    ' Every NINTEI case starts from its own fresh array, and none
                                    ' sees pieces left by an earlier item.
                                    Dim tmp() As String
                                    ' Split from the Visual Basic runtime cuts at every comma,
                                    ' consecutive ones included. "A,,B" gives "A", "" and "B", so
                                    ' the second slot is cleared even though a third piece exists.
                                    ' "A," gives "A" and "".
                                    tmp = Split(elem2.InnerText, ",")
                                    ' Split returns a one-element array holding "" for empty text,
                                    ' never an empty array. So the first slot always takes tmp(0),
                                    ' and the length checks only decide anything from the second
                                    ' slot on.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    ' The length test guards the index. For text "X", tmp.Length
                                    ' is 1 and If only evaluates the branch it picks, so tmp(1) is
                                    ' never read. 認定書番号1_1_2 is then set to "", replacing anything
                                    ' an earlier NINTEI_1_1 had put there.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Groups 1_2 to 1_7 follow the pattern of group 1_1, each with its
                                ' own keys. A HYOUKA item and its NINTEI item are handled
                                ' independently, so either may appear without the other.
                                Case "HYOUKA_1_2"
                                    Dim hyouka As String = elem2.InnerText
                                    ' For text "12345" the trimmed length is 5, so the test fails
                                    ' and 評価方法1_2 stays as it was. A longer text is never cut down
                                    ' to make it fit.
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_2, hyouka)
                                    End If
                                ' The certificate numbers do not depend on the method. A rejected
                                ' HYOUKA_1_2 still lets NINTEI_1_2 overwrite both 認定書番号1_2 slots.
                                Case "NINTEI_1_2"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    ' For "N1,N2", tmp is {"N1", "N2"} and both length tests pass.
                                    ' 認定書番号1_2_1 gets "N1" and 認定書番号1_2_2 gets "N2".
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' The order of these Case blocks has no effect on the result. Only
                                ' the order of the elements in the file matters, since each child
                                ' is matched once and written at once.
                                Case "HYOUKA_1_3"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_3, hyouka)
                                    End If
                                ' A comma cannot be escaped, so a number that itself holds a comma
                                ' is split across both slots. "12,3" stores "12" and "3" as two
                                ' separate numbers.
                                Case "NINTEI_1_3"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_3_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_3_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Pretty-printed text, such as a line break, then "ABCD", then
                                ' another line break, trims to four characters and passes. The
                                ' line breaks are stored with it because the untrimmed text is
                                ' what gets passed on.
                                Case "HYOUKA_1_4"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_4, hyouka)
                                    End If
                                ' An empty NINTEI_1_4 sets both 認定書番号1_4 keys to "". It therefore
                                ' wipes values that an earlier item, or anything that set those
                                ' keys before this method ran, had stored.
                                Case "NINTEI_1_4"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' White space alone, such as four spaces, trims to length 0 and is
                                ' rejected, so 評価方法1_5 cannot be blanked by this case.
                                Case "HYOUKA_1_5"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_5, hyouka)
                                    End If
                                ' Two commas, as in ",,", give three empty pieces. Both 認定書番号1_5
                                ' slots become "", and the third piece is dropped.
                                Case "NINTEI_1_5"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Element names are matched without regard to case, but the stored
                                ' text keeps its own case. "abcd" is stored as "abcd", not changed
                                ' to upper case.
                                Case "HYOUKA_1_6"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_6, hyouka)
                                    End If
                                ' Unlike a HYOUKA item, a repeated NINTEI item always rewrites
                                ' both slots. "A,B" followed by "C" leaves 認定書番号1_6_1 as "C" and
                                ' 認定書番号1_6_2 as "".
                                Case "NINTEI_1_6"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_6_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_6_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' HYOUKA_1_7 ends the run of group 1 items under hh_jyutou. The
                                ' flat layout reads the same seven groups, 1_1 to 1_7.
                                Case "HYOUKA_1_7"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_7, hyouka)
                                    End If
                                Case "NINTEI_1_7"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_7_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_7_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Groups 2_5 and 2_6 belong under hh_jyutou, while 2_1 to 2_4 and
                                ' 2_7 belong under hh_jyuko.
                                Case "HYOUKA_2_5"
                                    ' 評価方法2_5 is also the target of the flat layout's HYOUKA_2_5.
                                    ' The key is filled either from hh_jyutou or from a direct
                                    ' child of dataNode.
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_5, hyouka)
                                    End If
                                Case "NINTEI_2_5"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_5_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_5_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' 評価方法2_6 can likewise come from this case or from the flat
                                ' layout, because both layouts accept HYOUKA_2_6.
                                Case "HYOUKA_2_6"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_6, hyouka)
                                    End If
                                Case "NINTEI_2_6"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_6_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_6_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Group 3_1 has a single method key, even though its certificate
                                ' numbers take four slots below.
                                Case "HYOUKA_3_1"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法3_1, hyouka)
                                    End If
                                ' Group 3_1 takes four certificate slots. "A,B" fills the first
                                ' two and blanks the third and fourth.
                                Case "NINTEI_3_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    ' Each of the four calls runs whatever the text holds, so all
                                    ' four 認定書番号3_1 keys are rewritten on every NINTEI_3_1. With
                                    ' "A,B,C,D,E" they get A to D, and E is dropped.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_3, If(tmp.Length >= 3, tmp(2), ""))
                                    ' The fourth slot needs at least four pieces. "A,B,C" gives
                                    ' tmp.Length 3, so 認定書番号3_1_4 is set to "".
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_4, If(tmp.Length >= 4, tmp(3), ""))
                                ' Groups 4_2 and 4_3 are read only in the grouped layout, because
                                ' the flat layout has no case for them.
                                Case "HYOUKA_4_2"
                                    ' 評価方法4_2 is read only here. A flat file holding HYOUKA_4_2
                                    ' leaves this key unchanged.
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法4_2, hyouka)
                                    End If
                                Case "NINTEI_4_2"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    ' A single number "Z" fills 認定書番号4_2_1 and clears 認定書番号4_2_2.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                Case "HYOUKA_4_3"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法4_3, hyouka)
                                    End If
                                Case "NINTEI_4_3"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_3_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_3_2, If(tmp.Length >= 2, tmp(1), ""))
                            End Select
                        Next
                    ' hh_jyuko holds the second set of items, including the 8_1 and 8_2 groups
                    ' that are copied only when selected.
                    Case "hh_jyuko"
                        ' Both flags start at "0" for every hh_jyuko element. The selected items
                        ' under it are skipped unless that same element also holds the matching
                        ' selection element. Flags never carry over from one category element to
                        ' the next.
                        Dim bChecked As String = "0"        '-- 2013/09/26 Add
                        ' bChecked holds the first character of the latest selection text and
                        ' gates the _1 items. bChecked2 holds the second character and gates the
                        ' _2 items. Both are plain strings compared with "1".
                        Dim bChecked2 As String = "0"       '-- 2013/09/26 Add
                        ' File order matters more here than under hh_jyutou. The flags change each
                        ' time a selection element is met, and every gated item reads them as they
                        ' stand at that moment.
                        For Each elem2 As XmlElement In elem.ChildNodes
                            ' The selection cases write no key themselves. They only change the
                            ' two flags that later cases in this same loop read.
                            Select Case elem2.Name
                                '2013/09/19 項目削除
                                '2013/09/26 大阪対応のため復活 項目削除
                                Case "HYOUKA_2_1"
                                    ' 評価方法2_1 is read under hh_jyuko in the grouped layout and
                                    ' from a direct child in the flat layout.
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_1, hyouka)
                                    End If
                                ' NINTEI_2_1 is not gated by the selection flags, so it is copied
                                ' wherever it appears in this category.
                                Case "NINTEI_2_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Groups 2_2, 2_3 and 2_7 here, and 8_1, 8_2, 8_3 and 9_2 further
                                ' down, are also read only in the grouped layout.
                                Case "HYOUKA_2_2"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_2, hyouka)
                                    End If
                                ' For NINTEI_2_2, empty text clears both 認定書番号2_2 slots. The only
                                ' way to leave them untouched is to omit the element.
                                Case "NINTEI_2_2"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Groups 2_2 and 2_3 have no flat-layout cases, so their keys
                                ' change only when a file uses the grouped layout.
                                Case "HYOUKA_2_3"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_3, hyouka)
                                    End If
                                Case "NINTEI_2_3"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_3_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_3_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' 評価方法2_4 is read here and in the flat layout, unlike its
                                ' neighbours 2_2 and 2_3.
                                Case "HYOUKA_2_4"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_4, hyouka)
                                    End If
                                Case "NINTEI_2_4"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_4_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_4_2, If(tmp.Length >= 2, tmp(1), ""))

                                ' Group 2_7 shares this category with 2_1 to 2_4, while 2_5 and
                                ' 2_6 sit under hh_jyutou. An item placed under the other category
                                ' is dropped without any error.
                                Case "HYOUKA_2_7"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_7, hyouka)
                                    End If
                                ' NINTEI_2_7 is not gated either, so it is copied even when it
                                ' follows a selection element.
                                Case "NINTEI_2_7"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_7_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_7_2, If(tmp.Length >= 2, tmp(1), ""))

                                ' Group 4_1 sits under hh_jyuko while 4_2 and 4_3 sit under
                                ' hh_jyutou, so the items of group 4 are gathered from two
                                ' category elements.
                                Case "HYOUKA_4_1"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法4_1, hyouka)
                                    End If
                                Case "NINTEI_4_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_2, If(tmp.Length >= 2, tmp(1), ""))

                                ' 評価方法5_1 is a single key, even though the certificate numbers for
                                ' group 5_1 spread over eight slots.
                                Case "HYOUKA_5_1"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法5_1, hyouka)
                                    End If
                                ' Groups 5_1, 5_2 and 8_4 take eight certificate slots. "A,B,C"
                                ' fills the first three and blanks the other five. A text with
                                ' nine or more pieces loses everything after the eighth.
                                Case "NINTEI_5_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    ' Each of the eight calls tests its own bound. Slot n gets
                                    ' piece n when at least n pieces exist and "" otherwise, and
                                    ' all eight keys are rewritten on every NINTEI_5_1.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_3, If(tmp.Length >= 3, tmp(2), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_4, If(tmp.Length >= 4, tmp(3), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_5, If(tmp.Length >= 5, tmp(4), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_6, If(tmp.Length >= 6, tmp(5), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_7, If(tmp.Length >= 7, tmp(6), ""))
                                    ' The eighth slot is filled only from eight or more pieces.
                                    ' "1,2,3,4,5,6,7" gives tmp.Length 7 and clears 認定書番号5_1_8.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_8, If(tmp.Length >= 8, tmp(7), ""))

                                Case "HYOUKA_5_2"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法5_2, hyouka)
                                    End If
                                ' NINTEI_5_2 uses eight slots like NINTEI_5_1 but writes the
                                ' separate 認定書番号5_2 keys, so the two groups never overwrite each
                                ' other.
                                Case "NINTEI_5_2"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_3, If(tmp.Length >= 3, tmp(2), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_4, If(tmp.Length >= 4, tmp(3), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_5, If(tmp.Length >= 5, tmp(4), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_6, If(tmp.Length >= 6, tmp(5), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_7, If(tmp.Length >= 7, tmp(6), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_8, If(tmp.Length >= 8, tmp(7), ""))
                                ' Groups 6_1 to 7_2 are read in both layouts and take two
                                ' certificate slots each.
                                Case "HYOUKA_6_1"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法6_1, hyouka)
                                    End If
                                Case "NINTEI_6_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                Case "HYOUKA_6_2"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法6_2, hyouka)
                                    End If
                                Case "NINTEI_6_2"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                Case "HYOUKA_7_1"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法7_1, hyouka)
                                    End If
                                ' An ungated item such as this one neither reads nor changes
                                ' bChecked or bChecked2. It may sit between a selection element
                                ' and the items that element gates without breaking the selection.
                                Case "NINTEI_7_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                Case "HYOUKA_7_2"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法7_2, hyouka)
                                    End If
                                Case "NINTEI_7_2"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' HYOUKA_8_1_SEL holds two one-character flags. The first gates
                                ' the HYOUKA_8_1_1/NINTEI_8_1_1 pair and the second gates the
                                ' HYOUKA_8_1_2/NINTEI_8_1_2 pair. Both flags drop to "0" before
                                ' the text is read, so any value that is not exactly two
                                ' characters long turns both pairs off. For example, "10" copies
                                ' only the _1 pair, "01" copies only the _2 pair, "11" copies
                                ' both, and "1" or "" copies neither.
                                Case "HYOUKA_8_1_SEL"
                                    ' Resetting first means a malformed selection text cancels an
                                    ' earlier valid one. After one HYOUKA_8_1_SEL holding "11", a
                                    ' second one holding "1" leaves both flags at "0" for the
                                    ' items that follow.
                                    bChecked = "0"      '-- 2013/09/26 Add
                                    bChecked2 = "0"     '-- 2013/09/26 Add
                                    ' The length is checked on the raw text, not the trimmed text.
                                    ' So " 1" counts as two characters and sets the first flag to
                                    ' a space, which is not "1", and that pair stays off.
                                    If elem2.InnerText.Length = 2 Then
                                        ' Mid counts from 1, so Mid(text, 1, 1) is the first
                                        ' character. For "10", bChecked becomes "1" and bChecked2
                                        ' becomes "0".
                                        bChecked = Mid(elem2.InnerText, 1, 1)    '-- 2013/09/26 Add
                                        ' Only two characters are ever taken from a valid
                                        ' selection text, so each flag is a single character that
                                        ' can be compared directly with "1".
                                        bChecked2 = Mid(elem2.InnerText, 2, 1)   '-- 2013/09/26 Add
                                    End If
                                ' The flag is read at the moment this element is reached, so
                                ' HYOUKA_8_1_SEL must come earlier in the same hh_jyuko element.
                                ' If an item comes before any selection element, it sees the "0"
                                ' set at the start of the category and is skipped.
                                Case "HYOUKA_8_1_1"
                                    ' Only the exact character "1" turns an item on. "0", "Y" or a
                                    ' space all leave it off.
                                    If bChecked = "1" Then      '-- 2013/09/26 Add
                                        ' Passing the flag does not skip the length test. With the
                                        ' flag at "1" and text "ABC", 評価方法8_1 keeps its earlier
                                        ' value.
                                        Dim hyouka As String = elem2.InnerText
                                        If hyouka.Trim.Length = 4 Then
                                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_1, hyouka)
                                        End If
                                    End If                      '-- 2013/09/26 Add
                                Case "NINTEI_8_1_1"
                                    ' This is gated by the same first flag as HYOUKA_8_1_1, so the
                                    ' method and its certificate numbers are copied or skipped
                                    ' together.
                                    If bChecked = "1" Then      '-- 2013/09/26 Add
                                        Dim tmp() As String
                                        tmp = Split(elem2.InnerText, ",")
                                        ' The trailing _1 of the element name does not pick a
                                        ' slot. "P,Q" stores "P" in 認定書番号8_1_1 and "Q" in
                                        ' 認定書番号8_1_2, and "P" alone clears 認定書番号8_1_2.
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                    End If                      '-- 2013/09/26 Add
                                ' This alternative writes the same key, 評価方法8_1, as HYOUKA_8_1_1.
                                ' With flags "11" both are copied, and the one later in the file
                                ' overwrites the earlier one, so only one choice survives in the
                                ' document.
                                Case "HYOUKA_8_1_2"
                                    ' If this item is selected but its text fails the length test,
                                    ' 評価方法8_1 keeps whatever HYOUKA_8_1_1 stored earlier. A
                                    ' selected _2 method can therefore leave the _1 value in
                                    ' place.
                                    If bChecked2 = "1" Then     '-- 2013/09/26 Add
                                        Dim hyouka As String = elem2.InnerText
                                        If hyouka.Trim.Length = 4 Then
                                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_1, hyouka)
                                        End If
                                    End If                      '-- 2013/09/26 Add
                                ' This writes the same two certificate keys as NINTEI_8_1_1, and
                                ' with flags "11" the later element wins. When the item is
                                ' skipped, those keys keep whatever they held before; they are not
                                ' cleared.
                                Case "NINTEI_8_1_2"
                                    If bChecked2 = "1" Then     '-- 2013/09/26 Add
                                        Dim tmp() As String
                                        tmp = Split(elem2.InnerText, ",")
                                        ' With flags "11", NINTEI_8_1_1 holding "A,B" followed by
                                        ' NINTEI_8_1_2 holding "C" leaves "C" and "". The later
                                        ' item rewrites both slots.
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                    End If                      '-- 2013/09/26 Add
                                ' The same two flags serve both selection groups and are reset
                                ' here. Items of group 8_1 that appear after this element are
                                ' gated by the 8_2 flags. Items of group 8_2 that appear before it
                                ' are gated by whatever HYOUKA_8_1_SEL set. So each selection
                                ' element has to come directly before its own four items.
                                Case "HYOUKA_8_2_SEL"
                                    ' With HYOUKA_8_1_SEL "10" and then HYOUKA_8_2_SEL "01", an
                                    ' NINTEI_8_1_2 placed after the second selection element is
                                    ' copied, because bChecked2 is now "1".
                                    bChecked = "0"      '-- 2013/09/26 Add
                                    bChecked2 = "0"     '-- 2013/09/26 Add
                                    ' A two-character value such as "1 " sets bChecked to "1" and
                                    ' bChecked2 to a space, so only the _1 items of group 8_2 are
                                    ' copied.
                                    If elem2.InnerText.Length = 2 Then
                                        bChecked = Mid(elem2.InnerText, 1, 1)    '-- 2013/09/26 Add
                                        bChecked2 = Mid(elem2.InnerText, 2, 1)   '-- 2013/09/26 Add
                                    End If
                                ' This uses the same gating as the 8_1 group, with the flags set
                                ' by HYOUKA_8_2_SEL. An item that passes writes 評価方法8_2.
                                Case "HYOUKA_8_2_1"
                                    ' 評価方法8_2 is a key separate from 評価方法8_1, so the two selection
                                    ' groups never overwrite each other's keys.
                                    If bChecked = "1" Then      '-- 2013/09/26 Add
                                        Dim hyouka As String = elem2.InnerText
                                        If hyouka.Trim.Length = 4 Then
                                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_2, hyouka)
                                        End If
                                    End If                      '-- 2013/09/26 Add
                                Case "NINTEI_8_2_1"
                                    If bChecked = "1" Then      '-- 2013/09/26 Add
                                        Dim tmp() As String
                                        tmp = Split(elem2.InnerText, ",")
                                        ' As in group 8_1, the two slots are 認定書番号8_2_1 and
                                        ' 認定書番号8_2_2, whichever of the two items fills them.
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                    End If                      '-- 2013/09/26 Add
                                ' This alternative to HYOUKA_8_2_1 fills the same key. With flags
                                ' "11" the element later in the file wins.
                                Case "HYOUKA_8_2_2"
                                    ' A selected HYOUKA_8_2_2 that fails the length test leaves in
                                    ' place whatever HYOUKA_8_2_1 stored earlier.
                                    If bChecked2 = "1" Then     '-- 2013/09/26 Add
                                        Dim hyouka As String = elem2.InnerText
                                        If hyouka.Trim.Length = 4 Then
                                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_2, hyouka)
                                        End If
                                    End If                      '-- 2013/09/26 Add
                                Case "NINTEI_8_2_2"
                                    If bChecked2 = "1" Then     '-- 2013/09/26 Add
                                        Dim tmp() As String
                                        tmp = Split(elem2.InnerText, ",")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                    End If                      '-- 2013/09/26 Add
                                ' Group 8_3 and every group after it have no selection element, so
                                ' they are always copied, whatever the flags hold.
                                Case "HYOUKA_8_3"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_3, hyouka)
                                    End If
                                Case "NINTEI_8_3"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_3_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_3_2, If(tmp.Length >= 2, tmp(1), ""))
                                Case "HYOUKA_8_4"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_4, hyouka)
                                    End If
                                Case "NINTEI_8_4"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_2, If(tmp.Length >= 2, tmp(1), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_3, If(tmp.Length >= 3, tmp(2), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_4, If(tmp.Length >= 4, tmp(3), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_5, If(tmp.Length >= 5, tmp(4), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_6, If(tmp.Length >= 6, tmp(5), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_7, If(tmp.Length >= 7, tmp(6), ""))
                                    ' For "", tmp is {""}. 認定書番号8_4_1 gets "" from tmp(0), the
                                    ' other seven get "" from the fallback, and all eight keys end
                                    ' up empty.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_8, If(tmp.Length >= 8, tmp(7), ""))
                                ' 評価方法9_1 is read in both layouts, while 評価方法9_2 below is read
                                ' only in this category.
                                Case "HYOUKA_9_1"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法9_1, hyouka)
                                    End If
                                Case "NINTEI_9_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号9_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号9_1_2, If(tmp.Length >= 2, tmp(1), ""))
                                Case "HYOUKA_9_2"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法9_2, hyouka)
                                    End If
                                Case "NINTEI_9_2"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号9_2_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号9_2_2, If(tmp.Length >= 2, tmp(1), ""))
                                ' Group 10_1 is the last case under hh_jyuko. Any later child name
                                ' falls through End Select and is ignored.
                                Case "HYOUKA_10_1"
                                    Dim hyouka As String = elem2.InnerText
                                    If hyouka.Trim.Length = 4 Then
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法10_1, hyouka)
                                    End If
                                ' This is the same two-slot split used for most groups. "K" fills
                                ' 認定書番号10_1_1 and clears 認定書番号10_1_2.
                                Case "NINTEI_10_1"
                                    Dim tmp() As String
                                    tmp = Split(elem2.InnerText, ",")
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号10_1_1, If(tmp.Length >= 1, tmp(0), ""))
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号10_1_2, If(tmp.Length >= 2, tmp(1), ""))
                            End Select
                        Next
                End Select
            Next
        Else
            ' In the flat layout, items are direct children of dataNode with the same names as in
            ' the grouped layout, and the same storage rules apply. Only some groups are
            ' recognised. There are no cases for 2_2, 2_3, 2_7, 4_2, 4_3, 8_1, 8_2, 8_3 or 9_2, so
            ' those elements are ignored here. No selection flags are read, so nothing in this
            ' path is gated.
            For Each elem As XmlElement In dataNode.ChildNodes
                ' The cast in the loop header means any non-element node directly under dataNode,
                ' such as an XML comment, throws InvalidCastException when it is reached. Children
                ' already handled keep their writes, and later ones are never read.
                Select Case elem.Name
                    ' This uses the same four-character rule as the grouped layout. The untrimmed
                    ' text is stored, and any other length leaves the key as it was.
                    Case "HYOUKA_1_1"
                        ' Here the item is a direct child of dataNode, so elem supplies the text
                        ' instead of a nested elem2.
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            ' This writes the same key, 評価方法1_1, as the grouped case, so a value
                            ' read in either layout lands in one place.
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_1, hyouka)
                        End If
                    Case "HYOUKA_1_2"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_2, hyouka)
                        End If
                    Case "HYOUKA_1_3"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_3, hyouka)
                        End If
                    Case "HYOUKA_1_4"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_4, hyouka)
                        End If
                    Case "HYOUKA_1_5"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_5, hyouka)
                        End If
                    Case "HYOUKA_1_6"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_6, hyouka)
                        End If
                    Case "HYOUKA_1_7"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法1_7, hyouka)
                        End If
                    Case "HYOUKA_2_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_1, hyouka)
                        End If
                    ' No category is checked here. HYOUKA_2_4 and HYOUKA_2_5 are both accepted as
                    ' direct children, although the grouped layout expects them under different
                    ' categories.
                    Case "HYOUKA_2_4"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_4, hyouka)
                        End If
                    Case "HYOUKA_2_5"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_5, hyouka)
                        End If
                    Case "HYOUKA_2_6"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_6, hyouka)
                        End If
                    ' For HYOUKA_3_1, "  ABCD" of six characters trims to four, passes, and is
                    ' stored with its two leading spaces.
                    Case "HYOUKA_3_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法3_1, hyouka)
                        End If
                    Case "HYOUKA_4_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法4_1, hyouka)
                        End If
                    Case "HYOUKA_5_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法5_1, hyouka)
                        End If
                    Case "HYOUKA_5_2"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法5_2, hyouka)
                        End If
                    Case "HYOUKA_6_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法6_1, hyouka)
                        End If
                    Case "HYOUKA_6_2"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法6_2, hyouka)
                        End If
                    Case "HYOUKA_7_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法7_1, hyouka)
                        End If
                    Case "HYOUKA_7_2"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法7_2, hyouka)
                        End If
                    ' 評価方法8_4 is the only group 8 method that a flat file can set.
                    Case "HYOUKA_8_4"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_4, hyouka)
                        End If
                    Case "HYOUKA_9_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法9_1, hyouka)
                        End If
                    ' HYOUKA_10_1 is the last method case and the NINTEI cases follow, but the
                    ' elements may come in any order in the file.
                    Case "HYOUKA_10_1"
                        Dim hyouka As String = elem.InnerText
                        If hyouka.Trim.Length = 4 Then
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法10_1, hyouka)
                        End If
                    ' Certificate numbers here follow the same split rules as in the grouped
                    ' layout. The slot counts match too: two for most groups, four for 3_1 and
                    ' eight for 5_1, 5_2 and 8_4.
                    Case "NINTEI_1_1"
                        ' In the flat layout a method and its numbers are again independent. A
                        ' NINTEI item is applied even when no HYOUKA item for that group is
                        ' present.
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        ' For "A,B", 認定書番号1_1_1 gets "A" and 認定書番号1_1_2 gets "B", exactly as under
                        ' hh_jyutou.
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_1_2"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_1_3"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_3_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_3_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_1_4"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_1_5"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_1_6"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_6_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_6_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_1_7"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_7_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_7_2, If(tmp.Length >= 2, tmp(1), ""))
                    ' NINTEI_2_1 is read here without any category check, so it works even though
                    ' the grouped layout expects it under hh_jyuko.
                    Case "NINTEI_2_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_1_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_2_4"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_4_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_4_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_2_5"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_5_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_5_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_2_6"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_6_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_6_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_3_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_2, If(tmp.Length >= 2, tmp(1), ""))
                        ' This uses four slots as in the grouped case. "A" alone fills 認定書番号3_1_1
                        ' and clears the other three.
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_3, If(tmp.Length >= 3, tmp(2), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_4, If(tmp.Length >= 4, tmp(3), ""))
                    Case "NINTEI_4_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号4_1_2, If(tmp.Length >= 2, tmp(1), ""))
                    ' A flat file with "1,2" here fills 認定書番号5_1_1 and 認定書番号5_1_2 and clears slots
                    ' 3 to 8.
                    Case "NINTEI_5_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_2, If(tmp.Length >= 2, tmp(1), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_3, If(tmp.Length >= 3, tmp(2), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_4, If(tmp.Length >= 4, tmp(3), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_5, If(tmp.Length >= 5, tmp(4), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_6, If(tmp.Length >= 6, tmp(5), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_7, If(tmp.Length >= 7, tmp(6), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_8, If(tmp.Length >= 8, tmp(7), ""))
                    Case "NINTEI_5_2"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_2, If(tmp.Length >= 2, tmp(1), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_3, If(tmp.Length >= 3, tmp(2), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_4, If(tmp.Length >= 4, tmp(3), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_5, If(tmp.Length >= 5, tmp(4), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_6, If(tmp.Length >= 6, tmp(5), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_7, If(tmp.Length >= 7, tmp(6), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_8, If(tmp.Length >= 8, tmp(7), ""))
                    Case "NINTEI_6_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_1_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_6_2"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_2_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号6_2_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_7_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_1_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_7_2"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_2_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号7_2_2, If(tmp.Length >= 2, tmp(1), ""))
                    Case "NINTEI_8_4"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_2, If(tmp.Length >= 2, tmp(1), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_3, If(tmp.Length >= 3, tmp(2), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_4, If(tmp.Length >= 4, tmp(3), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_5, If(tmp.Length >= 5, tmp(4), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_6, If(tmp.Length >= 6, tmp(5), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_7, If(tmp.Length >= 7, tmp(6), ""))
                        ' Every call stores either a piece or "", so an 8_4 item in the flat
                        ' layout rewrites all eight 認定書番号8_4 keys.
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_4_8, If(tmp.Length >= 8, tmp(7), ""))
                    Case "NINTEI_9_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号9_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号9_1_2, If(tmp.Length >= 2, tmp(1), ""))
                    ' NINTEI_10_1 is the last case. A child that matches none of these names falls
                    ' through End Select, and the loop moves on to the next sibling.
                    Case "NINTEI_10_1"
                        Dim tmp() As String
                        tmp = Split(elem.InnerText, ",")
                        ' For "K1,K2,K3", 認定書番号10_1_1 gets "K1" and 認定書番号10_1_2 gets "K2", and
                        ' "K3" is dropped.
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号10_1_1, If(tmp.Length >= 1, tmp(0), ""))
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号10_1_2, If(tmp.Length >= 2, tmp(1), ""))
                End Select
            Next
        End If
    End Sub

End Class
End Namespace
