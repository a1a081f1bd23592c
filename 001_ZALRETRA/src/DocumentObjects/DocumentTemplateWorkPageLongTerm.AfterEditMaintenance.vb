' Copies the maintenance-section answers of the long-term document into the design template after
' an edit. Which source keys are used depends on the document's ConstructionMethod and, for 戸建て住宅,
' on the construction type passed in. AfterEdit4 reads each value with GetValue and passes it
' unchanged to _document.TemplateDesign.SetValue under the matching DocumentDesignKeys member,
' with no checking or conversion of its own. The 戸建て住宅 branch fills one shared set of 戸建維持管理
' design keys from either the 戸建木造 or the 戸建ＲＣ source keys, while the 併用住宅 branch fills 併用維持管理 and
' related keys from 併用木造 source keys and ignores the construction type. Any other construction
' method, or a 戸建て住宅 document whose type is not 木造, S造 or RC造, reaches no SetValue call.
Imports ZALRETRA.Izumi
Imports ZALRETRA.Izumi.DocumentLongTermTypes
Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase
        ''' <summary>
        ''' The construction argument only matters when ConstructionMethod is 戸建て住宅, where it picks
        ''' which source key family is read; the Sub returns nothing and its whole effect is the
        ''' series of SetValue calls on _document.TemplateDesign.
        ''' </summary>
        Private Sub AfterEdit4(ByVal construction As ConstructionTypes)
            ' Reused scratch holder: each GetValue is followed at once by its SetValue, so no
            ' value carries over from one pair to the next, and the initial empty string is never
            ' written.
            Dim tempValue As String = ""
            '自由記載
            Dim freeValue As String = ""
            ' ConstructionMethod is tested before construction, so a 併用住宅 document takes its own
            ' branch even when construction is RC造; at most one of the two branches runs per call.
            If (_document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅) Then
                ' There is no Case Else, so a construction type other than 木造, S造 or RC造 leaves
                ' every 戸建維持管理 template field untouched.
                Select Case construction
                    ' 木造 and S造 share one case and read the same 戸建木造 source keys, so both types
                    ' fill the template from identical answers.
                    Case ConstructionTypes.木造, ConstructionTypes.S造
                        'if constructionMethodは戸建ての場合
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_専用配管)
                        ' Source and destination keys here differ only in prefix (戸建木造第三面_ against
                        ' 戸建維持管理_4_1_), which makes each pair easy to check against its neighbour.
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_専用配管, tempValue)

                        ' 地中埋設管 and its 適用外 variant are separate keys on both sides and are copied
                        ' independently; nothing here stops both from reaching the template.
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_地中埋設管)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_地中埋設管_適用外)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管_適用外, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_排水管の性状等_内面の仕様)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_内面の仕様, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_排水管の性状等_設置状態)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_設置状態, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_専用排水管)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_専用排水管, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_配管点検口)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_配管点検口, tempValue)

                        ' From here the destination keys drop the 4_1 segment, while the source
                        ' keys gain a 維持_ segment instead.
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_維持_仕上表)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_仕上表, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_維持_配置図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_配置図, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_維持_平面図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_平面図, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_維持_基礎伏図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_基礎伏図, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_維持_設備図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_設備図, tempValue)
                        ' The check flag and the free-text entry form a pair; the flag travels
                        ' through tempValue and the text through freeValue, but both are handed to
                        ' SetValue unchanged.
                        tempValue = GetValue(DocumentLongTermKeys.戸建木造第三面_維持_自由記載箇所チェック)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所チェック, tempValue)
                        freeValue = GetValue(DocumentLongTermKeys.戸建木造第三面_維持_自由記載箇所)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所, freeValue)
                    ' RC造 writes exactly the same destination keys as the 木造/S造 case, so the two
                    ' lists must stay in step: a key added to only one case is never written for
                    ' the other construction types.
                    Case ConstructionTypes.RC造
                        ' Same order and same destination keys as above, with every source key
                        ' taken from the 戸建ＲＣ第三面 family.
                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_専用配管)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_専用配管, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_地中埋設管)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_地中埋設管_適用外)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管_適用外, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_排水管の性状等_内面の仕様)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_内面の仕様, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_排水管の性状等_設置状態)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_設置状態, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_専用排水管)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_専用排水管, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_配管点検口)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_4_1_配管点検口, tempValue)

                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_仕上表)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_仕上表, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_配置図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_配置図, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_平面図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_平面図, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_基礎伏図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_基礎伏図, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_設備図)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_設備図, tempValue)
                        tempValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_自由記載箇所チェック)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所チェック, tempValue)
                        ' Last write of the 戸建て住宅 branch; nothing follows the Select, so control
                        ' leaves the Sub after this pair.
                        freeValue = GetValue(DocumentLongTermKeys.戸建ＲＣ第三面_維持_自由記載箇所)
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建維持管理_自由記載箇所, freeValue)
                End Select
            ElseIf (_document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅) Then
                ' This branch never reads construction, so every 併用住宅 document is filled from 併用木造
                ' source keys whatever type was passed; the 4_1 pairs read 第四面 keys, while the 4_2
                ' and 4_3 pairs below read 第三面 keys.
                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_コンクリート内埋込み配管)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_専用配管_コンクリート内埋込み配管, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_他住戸無いの専用部分の配置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_専用配管_他住戸内の専用部内の設置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_埋設管上の打設_無し)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_埋設管上の打設_無し, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_埋設管上の打設_適用外の地域)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_埋設管上の打設_適用外の地域, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_排水管の性状等_内面の仕様)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_排水管の性状等_内面の仕様, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_排水管の性状等_設置状態)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_排水管の性状等_設置状態, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_専用排水管)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_専用排水管, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_配管点検口)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_配管点検口, tempValue)

                ' As in the 戸建て住宅 branch, the drawing-list pairs follow the pipe items, but here
                ' the destination keys keep the 4_1 segment.
                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_仕上表)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_仕上表, tempValue)
                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_配置図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_配置図, tempValue)
                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_平面図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_平面図, tempValue)
                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_基礎伏図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_基礎伏図, tempValue)
                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_設備図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_設備図, tempValue)
                tempValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_自由記載箇所チェック)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_自由記載箇所チェック, tempValue)
                ' The only free-text field this branch copies; like the 戸建て住宅 branch it goes
                ' through freeValue rather than tempValue.
                freeValue = GetValue(DocumentLongTermKeys.併用木造第四面_4_1_自由記載箇所)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理_4_1_自由記載箇所, freeValue)

                ' Start of the 4_2 group: destination keys switch to the 併用維持管理4_2_ prefix with no
                ' underscore after 維持管理, and source and destination field names no longer match
                ' word for word, so each pair has to be checked key by key.
                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_共用配管)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_コンクリート内埋込み配管, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_地中埋設管_打設無し)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_埋設管上のコンクリート打設, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_地中埋設管_適用外の地域)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_地中埋設管_適用外の地域, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_共用排水管_設置横主管の掃除口)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_共用立管の掃除口, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_共用排水管_15m毎に設置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_横主管の掃除口, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_配管点検口)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_主要結合部等の点検措置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_排水管の性状等_内面の仕様)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_排水管内面仕様, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_排水管の性状等_設置状態)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_排水管設置状態, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_横主管の設置位置_設置位置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_横主管設置位置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_横主管の設置位置_到達経路)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_横主管到達経路, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_配管補修の措置_設置位置_ＰＳに設置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_配管設置位置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_2_配管補修の措置_設置位置_補修できる)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_2_配管補修措置, tempValue)

                ' Start of the 4_3 group; several destination keys below carry no 併用維持管理 prefix at
                ' all (埋設管上の打設_適用外の地域, 切断工事等_, 増設更新_).
                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_コンクリート内埋込み配管)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_3_コンクリート内埋込み配管, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_共用排水管上の打設_無し)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_3_埋設管上のコンクリート打設, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_共用排水管上の打設_適用外の地域)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.埋設管上の打設_適用外の地域, tempValue)

                ' The 排水横主管 position and route answers are copied as two separate pairs, mirroring
                ' the 横主管設置位置 and 横主管到達経路 pairs of the 4_2 group.
                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_排水横主管_共用部)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_3_横主管の設置位置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_排水横主管_経路)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_3_横主管の到達経路, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_排水管の設置位置_ＰＳに設置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.併用維持管理4_3_排水管の設置位置, tempValue)

                ' The 切断工事等 and 増設更新 measures are three pairs each, copied independently in the
                ' same order as their source keys.
                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_切断工事等_工事を軽減する措置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.切断工事等_軽減する措置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_切断工事等_容易に行うための措置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.切断工事等_容易に行うための措置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_切断工事等_作業空間の確保)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.切断工事等_作業空間の確保, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_増設更新_空間スリーブ等の設置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.増設更新_空間スリーブ等の設置, tempValue)

                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_増設更新_容易に行うための措置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.増設更新_容易に行うための措置, tempValue)

                ' Last pair of the 併用住宅 branch; a ConstructionMethod other than the two tested
                ' falls past End If without any write.
                tempValue = GetValue(DocumentLongTermKeys.併用木造第三面_4_3_増設更新_作業空間の確保)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.増設更新_作業空間の確保, tempValue)
            End If
        End Sub
    End Class
End Namespace
