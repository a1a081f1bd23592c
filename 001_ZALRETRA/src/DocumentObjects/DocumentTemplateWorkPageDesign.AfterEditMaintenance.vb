' Copies values entered on the design work page into the long-term template held by the same
' document, one key at a time. AfterEdit4 reads each field with GetValue using a
' DocumentDesignKeys member and at once writes it into _document.TemplateLongTerm through SetValue
' under a DocumentLongTermKeys member. Which target keys are written depends on
' _document.Properties.ConstructionMethod and, inside the 戸建て住宅 branch only, on the construction
' argument. No key is cleared, so template keys outside the chosen branch keep whatever they held
' before the call.
Imports Utility
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase
    ''' <summary>
    ''' Pushes the design values into TemplateLongTerm after an edit. The construction argument
    ''' matters only when the method is 戸建て住宅. For 併用住宅 it is ignored. For any other
    ''' ConstructionMethod value the method writes nothing and returns.
    ''' </summary>
    Private Sub AfterEdit4(ByVal construction As ConstructionTypes)
        ' The same local is reused for every read and write pair. Each GetValue result is passed
        ' to SetValue before the next read replaces it, so reordering a pair would send a value to
        ' the wrong key.
        Dim value As String = ""
        ' Only 戸建て住宅 and 併用住宅 are handled. Adding a new ConstructionMethodKeys member without a
        ' branch here leaves its template untouched.
        If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
            ' The target key set is chosen by construction type. Any ConstructionTypes value not
            ' listed below falls through the Select, and then no key is written for a 戸建て住宅
            ' document.
            Select Case construction
                ' RC造 writes 14 values into the 戸建ＲＣ第三面 keys. The 戸建木造第三面 keys are not touched, so
                ' values left there by an earlier call with another construction type stay in
                ' place.
                Case ConstructionTypes.RC造
                    ' The first seven pairs copy the 戸建維持管理_4_1 fields. The source keys are the
                    ' same ones the 鉄骨造/木造 case reads, and only the destination prefix differs.
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_専用配管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_専用配管, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_地中埋設管, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管_適用外)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_地中埋設管_適用外, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_内面の仕様)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_排水管の性状等_内面の仕様, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_設置状態)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_排水管の性状等_設置状態, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_専用排水管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_専用排水管, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_配管点検口)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_配管点検口, value)
                    ' The drawing-list fields (仕上表, 配置図, 平面図, 基礎伏図, 設備図) have no 4_1 segment in
                    ' either key name, unlike the pairs above.
                    value = GetValue(DocumentDesignKeys.戸建維持管理_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_仕上表, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_配置図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_配置図, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_平面図, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_基礎伏図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_基礎伏図, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_設備図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_設備図, value)
                    ' The check flag and the free-text field are copied as two separate keys. The
                    ' text is written even when the flag value would hide it, because the code
                    ' applies no condition between them.
                    value = GetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_自由記載箇所チェック, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_自由記載箇所, value)
                ' 鉄骨造 and 木造 share one case and both write to the 戸建木造第三面 keys. For example, a
                ' 戸建て住宅 document with construction set to 鉄骨造 receives the same 14 writes as one
                ' set to 木造, with no key telling the two apart.
                Case ConstructionTypes.鉄骨造, ConstructionTypes.木造
                    ' These 14 pairs mirror the RC造 case in the same order. A field added to one
                    ' case must also be added here, or that construction type's template will lack
                    ' it.
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_専用配管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_専用配管, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_地中埋設管, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管_適用外)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_地中埋設管_適用外, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_内面の仕様)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_排水管の性状等_内面の仕様, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_設置状態)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_排水管の性状等_設置状態, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_専用排水管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_専用排水管, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_4_1_配管点検口)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_配管点検口, value)
                    ' This is the same drawing-list and free-text block as in the RC造 case, but it
                    ' targets the 戸建木造第三面 keys.
                    value = GetValue(DocumentDesignKeys.戸建維持管理_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_維持_仕上表, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_配置図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_維持_配置図, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_維持_平面図, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_基礎伏図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_維持_基礎伏図, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_設備図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_維持_設備図, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_維持_自由記載箇所チェック, value)
                    value = GetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_維持_自由記載箇所, value)
            End Select
        ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
            ' The 併用住宅 branch runs without regard to construction and writes 39 values in total.
            ' The first 15 go to the 併用木造第四面_4_1 keys, and the rest go to the 併用木造第三面 keys for 4_2
            ' and 4_3.
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_専用配管_コンクリート内埋込み配管)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_コンクリート内埋込み配管, value)
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_専用配管_他住戸内の専用部内の設置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_他住戸無いの専用部分の配置, value)
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_埋設管上の打設_無し)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_埋設管上の打設_無し, value)
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_埋設管上の打設_適用外の地域)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_埋設管上の打設_適用外の地域, value)
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_排水管の性状等_内面の仕様)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_排水管の性状等_内面の仕様, value)
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_排水管の性状等_設置状態)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_排水管の性状等_設置状態, value)
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_専用排水管)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_専用排水管, value)
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_配管点検口)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_配管点検口, value)

            ' From here through the free-text pair, the 4_1 block also copies the drawing list and
            ' the free-text fields. It uses 併用維持管理_4_1-prefixed source keys, unlike the 戸建 branch.
            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_仕上表)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_仕上表, value)

            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_配置図)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_配置図, value)

            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_平面図)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_平面図, value)

            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_基礎伏図)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_基礎伏図, value)

            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_設備図)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_設備図, value)

            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_自由記載箇所チェック)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_自由記載箇所チェック, value)

            value = GetValue(DocumentDesignKeys.併用維持管理_4_1_自由記載箇所)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_4_1_自由記載箇所, value)

            ' The 4_2 group of 12 pairs starts here. Its source keys are written 併用維持管理4_2 with no
            ' underscore before 4_2, so they are distinct enum members from the 4_1 ones above.
            value = GetValue(DocumentDesignKeys.併用維持管理4_2_コンクリート内埋込み配管)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_共用配管, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_埋設管上のコンクリート打設)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_地中埋設管_打設無し, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_地中埋設管_適用外の地域)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_地中埋設管_適用外の地域, value)

            ' In several pairs in this group, the source and target member names differ in
            ' wording. The pairing shown is the one applied, so the enum names alone cannot be
            ' relied on to predict the destination.
            value = GetValue(DocumentDesignKeys.併用維持管理4_2_共用立管の掃除口)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_共用排水管_設置横主管の掃除口, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_横主管の掃除口)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_共用排水管_15m毎に設置, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_主要結合部等の点検措置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_配管点検口, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_排水管内面仕様)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_排水管の性状等_内面の仕様, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_排水管設置状態)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_排水管の性状等_設置状態, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_横主管設置位置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_横主管の設置位置_設置位置, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_横主管到達経路)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_横主管の設置位置_到達経路, value)

            ' These two pairs fill two target keys that share the 配管補修の措置_設置位置 stem. One is read
            ' from 配管設置位置 and the other from 配管補修措置.
            value = GetValue(DocumentDesignKeys.併用維持管理4_2_配管設置位置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_配管補修の措置_設置位置_ＰＳに設置, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_2_配管補修措置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_2_配管補修の措置_設置位置_補修できる, value)

            ' The 4_3 group of 12 pairs starts here and is the last block written by this method.
            value = GetValue(DocumentDesignKeys.併用維持管理4_3_コンクリート内埋込み配管)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_コンクリート内埋込み配管, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_3_埋設管上のコンクリート打設)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_共用排水管上の打設_無し, value)

            ' This source key and the 切断工事等 and 増設更新 keys below carry no 併用維持管理 prefix, though
            ' their targets are still 併用木造第三面_4_3 keys.
            value = GetValue(DocumentDesignKeys.埋設管上の打設_適用外の地域)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_共用排水管上の打設_適用外の地域, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_3_横主管の設置位置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_排水横主管_共用部, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_3_横主管の到達経路)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_排水横主管_経路, value)

            value = GetValue(DocumentDesignKeys.併用維持管理4_3_排水管の設置位置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_排水管の設置位置_ＰＳに設置, value)

            ' The three 切断工事等 values are copied in the same order as their 4_3 targets are
            ' declared in name: 軽減する措置, 容易に行うための措置, 作業空間の確保.
            value = GetValue(DocumentDesignKeys.切断工事等_軽減する措置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_切断工事等_工事を軽減する措置, value)

            value = GetValue(DocumentDesignKeys.切断工事等_容易に行うための措置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_切断工事等_容易に行うための措置, value)

            value = GetValue(DocumentDesignKeys.切断工事等_作業空間の確保)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_切断工事等_作業空間の確保, value)

            ' The 増設更新 trio follows the same three-part pattern as the 切断工事等 trio above, each
            ' value going to the 4_3_増設更新 key of matching suffix.
            value = GetValue(DocumentDesignKeys.増設更新_空間スリーブ等の設置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_増設更新_空間スリーブ等の設置, value)

            value = GetValue(DocumentDesignKeys.増設更新_容易に行うための措置)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_増設更新_容易に行うための措置, value)

            ' This is the final write of the 併用住宅 branch. After it, TemplateLongTerm holds every
            ' 4_1, 4_2 and 4_3 value copied in this call.
            value = GetValue(DocumentDesignKeys.増設更新_作業空間の確保)
            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第三面_4_3_増設更新_作業空間の確保, value)
        End If
    End Sub
End Class
End Namespace
