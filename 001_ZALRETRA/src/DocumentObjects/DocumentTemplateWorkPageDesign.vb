' Keeps the design-evaluation detail section of a Document and copies its values into the
' document's long-term template. Typed getters and a string setter, keyed by DocumentDesignKeys,
' all go through the base class's BaseGetValue/BaseSetValue family. AfterEdit reads the
' construction type once from the document overview and hands that same value to a fixed sequence
' of AfterEditN routines. AfterEdit1 first chooses the long-term keys for the seismic items by
' construction type, then copies the wood-structure items for every type. Values move as raw
' strings, with no conversion or validation between the two sections.
Option Strict Off
Option Explicit On

Imports ZALRETRA
Imports Belsara.Utilitys

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase

    ''' <summary>
    ''' This is the raw element name; XmlElementName never returns it directly but passes it through
    ''' ZALRETRAConstants.CheckXmlElementNameText first.
    ''' </summary>
    Private Const _xmlElementName As String = "詳細情報_設計評価"

    ''' <summary>
    ''' The document is handed to SimpleDocumentBase; the AfterEdit routines reach the overview and
    ''' the long-term template through _document.
    ''' </summary>
    Public Sub New(document As Document)
        MyBase.New(document)
    End Sub

#Region " Implements IDocumentBase "

    Public Overrides ReadOnly Property XmlElementName() As String
        Get
            Return ZALRETRA.ZALRETRAConstants.CheckXmlElementNameText(_xmlElementName)
        End Get
    End Property

#End Region

#Region " Public Method "

    Public Function [GetValue](key As DocumentDesignKeys) As String
        ' Returns the stored text for the key unchanged, so callers see exactly what BaseSetValue
        ' stored.
        Return Me.BaseGetValue(key)
    End Function

    Public Function GetIntValue(key As DocumentDesignKeys) As Integer
        Return Me.BaseGetIntValue(key)
    End Function

    Public Function GetBoolValue(key As DocumentDesignKeys) As Boolean
        Return Me.BaseGetBoolValue(key)
    End Function

    Public Function GetDecimalValue(key As DocumentDesignKeys) As Decimal
        ' There is no base decimal getter, so the raw string is read and converted by
        ' ConvertValue.ToDecimal; what empty or non-numeric text yields depends on that helper.
        Return ConvertValue.ToDecimal(Me.BaseGetValue(key))
    End Function

    ' Setter
    Public Sub [SetValue](key As DocumentDesignKeys, value As String)
        ' Storage is string only, so callers must format numbers or flags into the text the
        ' getters expect back.
        Me.BaseSetValue(key, value)
    End Sub

    ''' <summary>
    ''' 入力代行などCSV取込後にシートを開く時に、シートへの反映を行う（削除予定）
    ''' </summary>
    Public Sub AfterEdit(workPageKey As WorkPageKeys)

        'まず現在の工事区分を取得 ※文字列で書き込みを行う
        Dim constructionType As ConstructionTypes = _document.Overview.GetConstructionType()

        'チェックボックスの反映
        '制震/免震/基礎のチェックボックスが変更になる場合は
        '左のチェックボックスを操作してください
        AfterEdit1(constructionType)   '======> 工事種別に依存するもの
        ' Every routine gets the construction type read once at the top, so they all agree on it
        ' even if one of them changes overview data.
        AfterEdit3(constructionType)   '======> 工事種別に依存するもの
        AfterEdit4(constructionType)   '======> 工事種別に依存するもの
        AfterEdit5(constructionType)   '======> 工事種別に依存するもの
        AfterEdit9(constructionType)   '======> 工事種別に依存するもの
    End Sub

#End Region

#Region " PrivateMethod "

#Region "戸建住宅用__第二面"
    ''' <summary>
    ''' Copies design values into TemplateLongTerm. No value is checked for emptiness before
    ''' SetValue, so whatever string was read replaces the target.
    ''' </summary>
    Private Sub AfterEdit1(construction As ConstructionTypes)
        '戸建他木造構造関連____________________________________________________________________________
        Dim v As String = ""

        '構造方法はプルダウンから選択決定なのでチェックボックスは構造に紐づいていない 
        '構造図書・・・その他除き工事種別に依存している
        Select Case construction
            ' Wood maps the seismic items onto the 木造第二面_耐震 keys. A construction type matching
            ' none of the three cases copies no seismic item and leaves those targets as they
            ' were.
            Case ConstructionTypes.木造 '木造のときだけ反映
                '1_1_認定書等品確法の活用
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_1_1_認定書等品確法の活用)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_耐震_認定書等の活用, v)
                '仕様書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_仕様書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_耐震_仕様書, v)
                '伏図等
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_伏図等)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_耐震_伏図等, v)
                '計算書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_計算書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_耐震_計算書, v)
                '認定書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_認定書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_耐震_認定書, v)
                '自由記載項目 チェックボックス
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所チェック)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_耐震_自由記載箇所チェック, v)
                '自由記載項目 文言
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_耐震_自由記載箇所, v)

            ' Only the first item reads a different source key (戸建併用鉄骨RC_1_1) from the wood case.
            ' The rest read the same 戸建併用木造構造 keys as the wood case, so with S造 the value of
            ' 戸建併用木造構造_仕様書 lands in 鉄骨第二面_耐震_仕様書.
            Case ConstructionTypes.S造 '鉄骨の時だけ反映
                '1_1_認定書等品確法の活用
                v = GetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_1_認定書等品確法の活用)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.鉄骨第二面_耐震_認定書等の活用, v)
                '仕様書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_仕様書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.鉄骨第二面_耐震_仕様書, v)
                '伏図等
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_伏図等)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.鉄骨第二面_耐震_伏図等, v)
                '計算書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_計算書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.鉄骨第二面_耐震_計算書, v)
                '認定書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_認定書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.鉄骨第二面_耐震_認定書, v)
                '自由記載項目 チェックボックス
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所チェック)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.鉄骨第二面_耐震_自由記載箇所チェック, v)
                '自由記載項目 文言
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.鉄骨第二面_耐震_自由記載箇所, v)

            ' This case uses the same source keys as S造, including the shared 鉄骨RC key for the
            ' first item. Only the target prefix changes, to ＲＣ第二面_耐震.
            Case ConstructionTypes.RC造 'RCの時のみ反映
                '1_1_認定書等品確法の活用
                v = GetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_1_認定書等品確法の活用)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_認定書等の活用, v)
                '仕様書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_仕様書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_仕様書, v)
                '伏図等
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_伏図等)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_伏図等, v)
                '計算書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_計算書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_計算書, v)
                '認定書
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_認定書)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_認定書, v)
                '自由記載項目 チェックボックス
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所チェック)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_自由記載箇所チェック, v)
                '自由記載項目 文言
                v = GetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所)
                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_自由記載箇所, v)
        End Select

        '工事種別については工事種別に依存するものはすべて反映無
        '壁量計算等
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_壁量計算等)
        ' From here on the copies run for every construction type and always target 木造第二面 keys,
        ' even when the case above wrote to the 鉄骨 or ＲＣ keys.
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_壁量計算等, v)
        '横架材_許容応力度計算
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_横架材_許容応力度計算)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_横架材_許容応力度計算, v)
        '横架材_スパン表
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_横架材_スパン表)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_横架材_スパン表, v)
        '基礎_許容応力度計算
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_基礎_許容応力度計算)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_基礎_許容応力度計算, v)
        '基礎_スパン表
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_基礎_スパン表)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_基礎_スパン表, v)
        '構造躯体_許容応力度計算
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_構造躯体_許容応力度計算)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_構造躯体_許容応力度計算, v)
        '構造躯体_偏心率03以下
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_構造躯体_偏心率03以下)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_構造躯体_偏心率03以下, v)

        ' 偏心率の検討
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_許容応力度計算_偏心率の検討)
        ' Eccentricity review is copied separately from the eccentricity-at-most-0.3 item above.
        ' Each is its own key, and nothing makes them consistent.
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_許容応力度計算_偏心率の検討, v)

        '許容応力度計算_告1540号第10第2号
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_許容応力度計算_告1540号第10第2号)
        ' The source key carries the 告1540号第10第2号 suffix but writes to the plain 木造第二面_許容応力度計算
        ' key. The names do not match one to one, so check the pairing before adding new items.
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_許容応力度計算, v)
        'その他の計算方法
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_その他の計算方法)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_その他の計算方法, v)
        '大臣認定書_基準法_の活用
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_大臣認定書_基準法_の活用)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_大臣認定書_基準法_の活用, v)
        '限界耐力計算
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_限界耐力計算)
        ' Here too the target name differs from the source: 限界耐力計算 feeds 木造第二面_限界耐力計算による.
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_限界耐力計算による, v)
        '免震建築物_免震建築物
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_免震建築物)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_免震建築物_免震建築物, v)
        '免震建築物_大臣認定書の活用
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_大臣認定書の活用)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_免震建築物_大臣認定書の活用, v)
        '免震建築物_その他
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_その他)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_免震建築物_その他, v)
        '免震建築物_図書の作成
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_図書の作成)
        ' The four seismic-isolation items are copied one by one, with no dependency between the
        ' isolation flag and its sub-options.
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_免震建築物_図書の作成, v)
        '経過措置
        '適用の有りの経過措置_適用_有
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用有旧基準)
        ' Source 基礎_適用有旧基準 feeds the transitional-measure 適用有 target, and the next pair feeds 適用無.
        ' Each is copied on its own, so both targets simply mirror the source with no either-or
        ' rule.
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用有, v)
        '適用の有りの経過措置_適用_無
        v = GetValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用無)
        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用無, v)
    End Sub
#End Region

#End Region

End Class
End Namespace
