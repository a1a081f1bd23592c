Option Compare Text
Option Strict On

Imports Belsara.Utilitys
Imports Belsara.BaseCollections
Imports Belsara.FixedDataObjects

Namespace DocumentObjects
    ''' <summary>
    ''' Property overview of an application: reads and writes its fields by DocumentOverviewKeys and
    ''' derives the structure types from the 構造 and 一部 texts.
    ''' </summary>
    Public Class DocumentOverview
        Inherits SimpleDocumentBase

        ''' <summary>
        ''' The base constructor runs first, so the two settings below override anything it set. The
        ''' display key is set to the 申請物件概要 work page key.
        ''' </summary>
        Public Sub New(ByVal document As Document)
            MyBase.New(document)
            UseDescription = False
            DisplayItemKey = ZALRETRA.WorkPageKeys.申請物件概要
        End Sub

        ''' <summary>
        ''' Returns True for items that are always required, whatever is stored. Other mapped items
        ''' return the stored flag. A key with no mapping leaves indicationKey as None, which
        ''' matches neither branch below, so the result stays False.
        ''' </summary>
        Public Function IsSelectedEvaluationItem(ByVal key As EvaluationItemKeys) As Boolean
            IsSelectedEvaluationItem = False
            Dim indicationKey As DocumentIndicationKeys = DocumentIndicationKeys.None
            ' Each evaluation item maps to the flag with the same section numbers. For example,
            ' 火災_2_3 maps to 性能表示項目2_3, and the result is then whatever is stored under that flag.
            Select Case key
                Case EvaluationItemKeys.構造_1_1
                    indicationKey = DocumentIndicationKeys.性能表示項目1_1
                Case EvaluationItemKeys.構造_1_2
                    indicationKey = DocumentIndicationKeys.性能表示項目1_2
                Case EvaluationItemKeys.構造_1_3
                    indicationKey = DocumentIndicationKeys.性能表示項目1_3
                Case EvaluationItemKeys.構造_1_4
                    indicationKey = DocumentIndicationKeys.性能表示項目1_4
                Case EvaluationItemKeys.構造_1_5
                    indicationKey = DocumentIndicationKeys.性能表示項目1_5
                Case EvaluationItemKeys.構造_1_6
                    indicationKey = DocumentIndicationKeys.性能表示項目1_6
                Case EvaluationItemKeys.構造_1_7
                    indicationKey = DocumentIndicationKeys.性能表示項目1_7
                Case EvaluationItemKeys.火災_2_1
                    indicationKey = DocumentIndicationKeys.性能表示項目2_1
                Case EvaluationItemKeys.火災_2_2
                    indicationKey = DocumentIndicationKeys.性能表示項目2_2
                Case EvaluationItemKeys.火災_2_3
                    indicationKey = DocumentIndicationKeys.性能表示項目2_3
                Case EvaluationItemKeys.火災_2_4
                    indicationKey = DocumentIndicationKeys.性能表示項目2_4
                Case EvaluationItemKeys.火災_2_5
                    indicationKey = DocumentIndicationKeys.性能表示項目2_5
                Case EvaluationItemKeys.火災_2_6
                    indicationKey = DocumentIndicationKeys.性能表示項目2_6
                Case EvaluationItemKeys.火災_2_7
                    indicationKey = DocumentIndicationKeys.性能表示項目2_7
                Case EvaluationItemKeys.劣化_3_1
                    indicationKey = DocumentIndicationKeys.性能表示項目3_1
                Case EvaluationItemKeys.維持_4_1
                    indicationKey = DocumentIndicationKeys.性能表示項目4_1
                Case EvaluationItemKeys.維持_4_2
                    indicationKey = DocumentIndicationKeys.性能表示項目4_2
                Case EvaluationItemKeys.維持_4_3
                    indicationKey = DocumentIndicationKeys.性能表示項目4_3
                Case EvaluationItemKeys.維持_4_4
                    indicationKey = DocumentIndicationKeys.性能表示項目4_4
                Case EvaluationItemKeys.温熱_5_1
                    indicationKey = DocumentIndicationKeys.性能表示項目5_1
                Case EvaluationItemKeys.温熱_5_2
                    indicationKey = DocumentIndicationKeys.性能表示項目5_2
                Case EvaluationItemKeys.換気_6_1
                    indicationKey = DocumentIndicationKeys.性能表示項目6_1
                Case EvaluationItemKeys.換気_6_2
                    indicationKey = DocumentIndicationKeys.性能表示項目6_2
                Case EvaluationItemKeys.換気_6_3
                    indicationKey = DocumentIndicationKeys.性能表示項目6_3
                Case EvaluationItemKeys.光視_7_1
                    indicationKey = DocumentIndicationKeys.性能表示項目7_1
                Case EvaluationItemKeys.光視_7_2
                    indicationKey = DocumentIndicationKeys.性能表示項目7_2
                Case EvaluationItemKeys.音_8_1
                    indicationKey = DocumentIndicationKeys.性能表示項目8_1
                ' The 木造ロ variant of 8_1 has no flag of its own and shares the 8_1 flag.
                Case EvaluationItemKeys.音_8_1_木造ロ
                    indicationKey = DocumentIndicationKeys.性能表示項目8_1
                Case EvaluationItemKeys.音_8_2
                    indicationKey = DocumentIndicationKeys.性能表示項目8_2
                Case EvaluationItemKeys.音_8_3
                    indicationKey = DocumentIndicationKeys.性能表示項目8_3
                Case EvaluationItemKeys.音_8_4
                    indicationKey = DocumentIndicationKeys.性能表示項目8_4
                Case EvaluationItemKeys.高齢者_9_1
                    indicationKey = DocumentIndicationKeys.性能表示項目9_1
                Case EvaluationItemKeys.高齢者_9_2
                    indicationKey = DocumentIndicationKeys.性能表示項目9_2
                Case EvaluationItemKeys.防犯_10_1
                    indicationKey = DocumentIndicationKeys.性能表示項目10_1
            End Select
            ' The stored flag is read once, before the second Select, for whatever key the mapping
            ' produced. Only the stored-flag branch below uses it.
            Dim selected As Boolean = _document.Properties(indicationKey)
            ' Both the always-true list and the stored-flag list must be updated when an item is
            ' added, or the new item returns False.
            Select Case indicationKey
                ' 1_1, 1_3, 1_6, 1_7, 3_1 and 4_1 ignore the value read above and always count as
                ' selected.
                Case DocumentIndicationKeys.性能表示項目1_1
                    Return True
                Case DocumentIndicationKeys.性能表示項目1_3
                    Return True
                Case DocumentIndicationKeys.性能表示項目1_6
                    Return True
                Case DocumentIndicationKeys.性能表示項目1_7
                    Return True
                Case DocumentIndicationKeys.性能表示項目3_1
                    Return True
                Case DocumentIndicationKeys.性能表示項目4_1
                    Return True
                ' For these keys the result is exactly the stored flag. For example, if 性能表示項目5_1
                ' is stored False, both 温熱_5_1 and any other item mapped to it return False.
                Case DocumentIndicationKeys.性能表示項目1_2,
                    DocumentIndicationKeys.性能表示項目1_4,
                    DocumentIndicationKeys.性能表示項目1_5,
                    DocumentIndicationKeys.性能表示項目2_1,
                    DocumentIndicationKeys.性能表示項目2_2,
                    DocumentIndicationKeys.性能表示項目2_3,
                    DocumentIndicationKeys.性能表示項目2_4,
                    DocumentIndicationKeys.性能表示項目2_5,
                    DocumentIndicationKeys.性能表示項目2_6,
                    DocumentIndicationKeys.性能表示項目2_7,
                    DocumentIndicationKeys.性能表示項目4_2,
                    DocumentIndicationKeys.性能表示項目4_3,
                    DocumentIndicationKeys.性能表示項目4_4,
                    DocumentIndicationKeys.性能表示項目5_1,
                    DocumentIndicationKeys.性能表示項目5_2,
                    DocumentIndicationKeys.性能表示項目6_1,
                    DocumentIndicationKeys.性能表示項目6_2,
                    DocumentIndicationKeys.性能表示項目6_3,
                    DocumentIndicationKeys.性能表示項目7_1,
                    DocumentIndicationKeys.性能表示項目7_2,
                    DocumentIndicationKeys.性能表示項目8_1,
                    DocumentIndicationKeys.性能表示項目8_2,
                    DocumentIndicationKeys.性能表示項目8_3,
                    DocumentIndicationKeys.性能表示項目8_4,
                    DocumentIndicationKeys.性能表示項目9_1,
                    DocumentIndicationKeys.性能表示項目9_2,
                    DocumentIndicationKeys.性能表示項目10_1
                    ' This returns the value read before the Select, not a fresh read, so a flag
                    ' changed since then is not seen.
                    Return selected
            End Select
        End Function

        ''' <summary>
        ''' The structure text is resolved by scanning the fixed detail list. Empty text, or text
        ''' matching no item and holding no ２ and ４ pair, gives ConstructionDetailTypeKeys.None.
        ''' </summary>
        Public Function GetConstructionDetailType() As ConstructionDetailTypeKeys
            Dim text As String = GetValue(DocumentOverviewKeys.構造)
            Return Me.getConstructionFixedKeyObjectItemKey(text)
        End Function
        ''' <summary>
        ''' SRC is grouped with RC here. Any detail type not listed, including None, gives
        ''' ConstructionTypes.None.
        ''' </summary>
        Public Function GetConstructionType() As ConstructionTypes
            Dim ret As ConstructionTypes = ConstructionTypes.None
            Select Case GetConstructionDetailType()
                ' For example, text resolving to ＳＲＣ造 lands here, and the result is RC造.
                Case ConstructionDetailTypeKeys.ＲＣ造_一般, ConstructionDetailTypeKeys.ＲＣ造_プレハブ, ConstructionDetailTypeKeys.ＳＲＣ造
                    ret = ConstructionTypes.RC造
                Case ConstructionDetailTypeKeys.Ｓ造_一般, ConstructionDetailTypeKeys.Ｓ造_プレハブ
                    ret = ConstructionTypes.S造
                Case ConstructionDetailTypeKeys.木造_在来工法,
                    ConstructionDetailTypeKeys.木造_２Ｘ４, ConstructionDetailTypeKeys.木造_プレハブ
                    ret = ConstructionTypes.木造
            End Select
            Return ret
        End Function

        ''' <summary>
        ''' This resolves the 一部 text by the same scan as the main structure, so both follow the
        ''' same matching and fallback rules.
        ''' </summary>
        Public Function GetSubConstructionDetailType() As ConstructionDetailTypeKeys
            Dim text As String = GetValue(DocumentOverviewKeys.一部)
            Return Me.getConstructionFixedKeyObjectItemKey(text)
        End Function

        ''' <summary>
        ''' Uses the same grouping as GetConstructionType, so both Select blocks must change
        ''' together.
        ''' </summary>
        Public Function GetSubConstructionType() As ConstructionTypes
            Dim ret As ConstructionTypes = ConstructionTypes.None
            ' An empty 一部 text gives None here, so None means no secondary structure was resolved.
            Select Case GetSubConstructionDetailType()
                Case ConstructionDetailTypeKeys.ＲＣ造_一般, ConstructionDetailTypeKeys.ＲＣ造_プレハブ, ConstructionDetailTypeKeys.ＳＲＣ造
                    ret = ConstructionTypes.RC造
                Case ConstructionDetailTypeKeys.Ｓ造_一般, ConstructionDetailTypeKeys.Ｓ造_プレハブ
                    ret = ConstructionTypes.S造
                Case ConstructionDetailTypeKeys.木造_在来工法,
                    ConstructionDetailTypeKeys.木造_２Ｘ４, ConstructionDetailTypeKeys.木造_プレハブ
                    ret = ConstructionTypes.木造
            End Select
            Return ret
        End Function

        ''' <summary>
        ''' Empty text returns None without scanning. Items are checked in FixedDatas order, and the
        ''' first hit wins.
        ''' </summary>
        Private Function getConstructionFixedKeyObjectItemKey(ByVal Text As String) As ConstructionDetailTypeKeys
            ' The value stays None unless the scan finds a hit. Text must not be Nothing, because
            ' its Length is read directly.
            Dim objItemKey As ConstructionDetailTypeKeys = ConstructionDetailTypeKeys.None
            If (Text.Length > 0) Then

                ' The order of FixedDatas.ConstructionDetailTypes decides the result. An item
                ' whose text holds both ２ and ４ can win over a later item whose text equals the
                ' input exactly.
                For Each objItem As DataFixedKeyObjectItem(Of ConstructionDetailTypes, ConstructionDetailTypeKeys) In FixedDatas.ConstructionDetailTypes
                    ' Under Option Compare Text, this equality test is a text comparison, not a
                    ' binary one, so case differences do not block a match.
                    If objItem.Text = Text Then
                        objItemKey = objItem.Key
                        Exit For
                    ElseIf InStr(objItem.Text, "２") > 0 AndAlso InStr(objItem.Text, "４") > 0 Then
                        ' This is the fallback for items whose text holds both ２ and ４. Any input
                        ' holding both characters, in any order or position, takes the first such
                        ' item. For example, "４２" would match that item even though it equals no
                        ' item text.
                        If InStr(Text, "２") > 0 AndAlso InStr(Text, "４") > 0 Then
                            objItemKey = objItem.Key
                            ' Exit For stops the scan so that no later item can replace the first
                            ' fallback hit.
                            Exit For
                        End If
                    End If
                Next objItem
            End If
            ' Both callers pass this key straight through, and the structure type methods then
            ' group it into RC造, S造 or 木造.
            Return objItemKey
        End Function

        ''' <summary>
        ''' These wrappers fix the key type to DocumentOverviewKeys, so keys from other enums cannot
        ''' be passed to the base accessors through this class.
        ''' </summary>
        Public Function GetValue(ByVal key As DocumentOverviewKeys) As String
            Return MyBase.BaseGetValue(key)
        End Function
        ''' <summary>
        ''' The integer and Boolean readers convert through the base class. Only a string setter
        ''' exists here, so such values are written as text.
        ''' </summary>
        Public Function GetIntValue(ByVal key As DocumentOverviewKeys) As Integer
            Return MyBase.BaseGetIntValue(key)
        End Function
        Public Function GetBoolValue(ByVal key As DocumentOverviewKeys) As Boolean
            Return MyBase.BaseGetBoolValue(key)
        End Function
        ''' <summary>
        ''' Every write goes through the base setter, including the blanking done by ClearAll.
        ''' </summary>
        Public Sub SetValue(ByVal key As DocumentOverviewKeys, ByVal value As String)
            MyBase.BaseSetValue(key, value)
        End Sub

        ''' <summary>
        ''' This blanks every defined key in the range by writing an empty string. It does not
        ''' remove the entries.
        ''' </summary>
        Public Sub ClearAll()
            ' The loop variable is typed as the enum, so each step moves the underlying integer up
            ' by one.
            Dim key As DocumentOverviewKeys
            ' Walks every integer from the first key up to 612 and skips values that are not
            ' defined in the enum, so gaps in the numbering are never written. Keys below
            ' 特定測定物質の測定 or above 612 are not cleared, and the bound must be raised when keys are
            ' added past it.
            For key = DocumentOverviewKeys.特定測定物質の測定 To CType(612, DocumentOverviewKeys)
                If System.Enum.IsDefined(GetType(DocumentOverviewKeys), key) Then
                    ' Clearing uses SetValue with an empty string, so afterwards GetValue returns
                    ' empty text. The structure type methods then give None without scanning.
                    Me.SetValue(key, "")
                End If
            Next key
        End Sub
    End Class
End Namespace
