' Copies values entered on this design work page into the long-term template held by the same
' document. The target field set depends on two things: the document's ConstructionMethod property
' and the construction type the caller passes in. Each copy is a GetValue read by a
' DocumentDesignKeys key, followed by a SetValue write on _document.TemplateLongTerm under a
' DocumentLongTermKeys key, with the string passed through unchanged. The 戸建て住宅 and 併用住宅 paths
' read the same 戸建併用 source keys, so one design entry can land in either the 第三面 or the 第五面 fields
' of the long-term template. The method returns nothing; its only effect is those writes.
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign : Inherits SimpleDocumentBase

    ''' <summary>
    ''' Works in two levels. The outer If/ElseIf picks the target page family from
    ''' _document.Properties.ConstructionMethod, and the inner Select Case on construction picks
    ''' between the RC target keys and the shared 木造 target keys. Inside each branch the work is a
    ''' flat run of read-then-write pairs. No pair depends on an earlier one, and no target field is
    ''' cleared first, so only the keys listed in the chosen branch are touched. Fields of any
    ''' branch that was not taken keep whatever they held before. The method reads the page through
    ''' GetValue and writes through _document.TemplateLongTerm, and that shared _document reference
    ''' is the link between the two templates.
    ''' </summary>
    Private Sub AfterEdit5(construction As ConstructionTypes)

        ' Scratch holder reused by every pair. Each SetValue below is preceded by an assignment
        ' from GetValue, so the initial empty string is never what gets written, and no value
        ' carries over from one pair to the next.
        Dim tempStr As String = ""
        ' 戸建て住宅 sends values to the 戸建ＲＣ第三面 or 戸建木造第三面 keys. There is an ElseIf for 併用住宅 further
        ' down but no Else, so a document whose ConstructionMethod is any other key passes through
        ' the method without a single write.
        If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
            ' No Case Else, so a construction value other than RC造, 木造 or 鉄骨造 skips every write
            ' for this method. For example, ConstructionMethod = 戸建て住宅 with construction = RC造
            ' runs only the block starting below; the same method with 木造 runs only the block at
            ' the second Case.
            Select Case construction
                ' RC block for the 戸建て form. Besides the rows the 木造/鉄骨造 block also copies, it
                ' carries 断熱材の施工 and the three 熱橋部対策 rows, which only the RC blocks write.
                Case ConstructionTypes.RC造
                    ' Source keys with the 戸建併用RC prefix are shared with the 併用住宅 RC block, which
                    ' reads the same keys and writes 第五面 targets. A change to one mapping usually
                    ' needs the matching change there.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_認定書等_住宅)

                    ' Pattern for every pair: the string read from the design page is stored as
                    ' is. No trimming, conversion or validation happens here, so an empty entry on
                    ' the design page becomes an empty entry in the long-term template.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_認定書等_住宅の部分)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_認定書等_住宅の部分, tempStr)

                    ' The 適用する基準 choice is held as three separate keys (建築主判断基準, 本則, 附則). Each key
                    ' is copied on its own, so the long-term side receives each option's own value
                    ' rather than one combined selection.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用する基準_建築主判断基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_適用する基準_建築主判断基準, tempStr)

                    ' Second of the three 適用する基準 keys; copied independently of the other two.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用する基準_本則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_適用する基準_本則, tempStr)

                    ' Third 適用する基準 key. Because the three are separate copies, whatever
                    ' combination is set on the design page is reproduced exactly, including none
                    ' or more than one.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用する基準_附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_適用する基準_附則, tempStr)

                    ' UA and ηA conformity rows are copied as two independent values.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_UAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_UAの基準に適合, tempStr)


                    ' ηA row. A blank line above it in the code separates nothing functionally;
                    ' the pairs before and after behave identically.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_ηAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_ηAの基準に適合, tempStr)

                    ' Name change across the templates: the design key 適用条件 feeds the long-term
                    ' key 開口部比率が基準に適合 in the RC blocks. The 木造/鉄骨造 blocks write the same-named
                    ' 適用条件 target instead, so the RC and 木造 targets for this value are not
                    ' parallel.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用条件)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_開口部比率が基準に適合, tempStr)

                    ' 躯体の断熱 has two rows (熱貫流率基準 and 熱抵抗値基準), each copied as its own value.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_躯体の断熱_熱貫流率基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_躯体の断熱_熱貫流率基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_躯体の断熱_熱抵抗値基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_躯体の断熱_熱抵抗値基準, tempStr)

                    ' 開口部比率の区分 is split into い, ろ and は keys. All three are copied one by one, so
                    ' the template keeps whichever of them are set.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_開口部比率の区分_い)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_開口部比率の区分_い, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_開口部比率の区分_ろ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_開口部比率の区分_ろ, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_開口部比率の区分_は)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_開口部比率の区分_は, tempStr)

                    ' 緩和措置あり is copied on its own, separate from the 窓 rows that follow.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_緩和措置あり)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_緩和措置あり, tempStr)

                    ' 窓の断熱２ and 窓の日射４ are individual rows, copied one-to-one under identically
                    ' suffixed target keys.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_窓の断熱２)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_窓の断熱２, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_窓の日射４)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_窓の日射４, tempStr)

                    ' 繊維系断熱材等の使用 is a single row; the 防湿層 and 通気層 groups below each come as three
                    ' rows (有り, 除外規定適用, 認定書等).
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_繊維系断熱材等の使用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_繊維系断熱材等の使用, tempStr)

                    ' First of the three 防湿層の設置 rows. Each variant is its own key, so the template
                    ' can hold any mix of them exactly as entered.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_防湿層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_防湿層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_防湿層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_防湿層の設置_除外規定適用, tempStr)

                    ' 認定書等 variant of 防湿層の設置; the 通気層 group that follows has the same three-way
                    ' split.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_防湿層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_防湿層の設置_認定書等, tempStr)

                    ' 通気層の設置 rows mirror the 防湿層 rows one-for-one.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_通気層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_通気層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_通気層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_通気層の設置_除外規定適用, tempStr)

                    ' Last 通気層 row. In the 木造/鉄骨造 blocks the copy list jumps from here straight to
                    ' the drawing rows, because they have no 断熱材の施工 or 熱橋部対策 pairs.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_通気層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_通気層の設置_認定書等, tempStr)

                    ' RC-only pair. The source key 断熱材の施工 is written to the target 断熱材の施工_全面密着, so
                    ' the target name carries a suffix the source lacks.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_断熱材の施工)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_断熱材の施工_全面密着, tempStr)

                    ' 熱橋部対策 rows exist only in the RC blocks, split into 有り, 除外規定適用 and 認定書等 like
                    ' the 防湿層 and 通気層 groups.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_熱橋部対策_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_熱橋部対策_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_熱橋部対策_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_熱橋部対策_除外規定適用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_熱橋部対策_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_熱橋部対策_認定書等, tempStr)

                    ' Drawing and document rows for the 5_1 part. Their source keys omit the 5_1
                    ' tag but sit in the same group. On the 戸建て forms these targets carry the 省エネ_
                    ' prefix, whereas the 併用住宅 blocks write the same source values to unprefixed
                    ' 第五面 keys.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_仕上表, tempStr)

                    ' 平面図 row of the 5_1 group. Note the 5_2 group further down also has a 平面図,
                    ' written to a differently named target.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_平面図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_立面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_立面図, tempStr)

                    ' 矩計図 and 建具表 appear only in the 5_1 group; the 5_2 group has no counterpart
                    ' for them.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_矩計図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_建具表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_建具表, tempStr)

                    ' 計算書 row; like the other drawing rows it lands under the 省エネ_ prefix on this
                    ' form.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_計算書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_計算書, tempStr)

                    ' The check flag and the free text for 自由記載箇所 are separate keys copied
                    ' independently. A set check with empty text, or text without the check, is
                    ' passed through as it is.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_自由記載箇所チェック, tempStr)

                    ' Free-text entry for the 5_1 group, paired with the check flag copied just
                    ' above.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_自由記載箇所, tempStr)

                    '**********************一次エネルギー消費量等**************************

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅)
                    ' From here the source keys switch to the 戸建併用_5_2 family, which carries no
                    ' construction marker. The same source list feeds all four blocks (戸建/併用 ×
                    ' RC/木造), and only the target prefix differs. Adding a 5_2 field therefore
                    ' means adding the pair in four places.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_一次エネ_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅の部分)
                    ' First two rows of the 5_2 group keep the 一次エネ_ prefix on the target in every
                    ' block, which keeps them apart from the 5_1 認定書等 rows copied earlier.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_一次エネ_認定書等_住宅の部分, tempStr)

                    ' 性能基準 maps straight across. The next pair is a renamed one: source 設計施工指針の附則
                    ' is stored under target 仕様基準.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_性能基準, tempStr)

                    ' Renamed mapping: the target key says 仕様基準 while the source says 設計施工指針の附則.
                    ' The same rename appears in all four blocks.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_設計施工指針の附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_仕様基準, tempStr)

                    ' The three area rows are copied as strings. Nothing here parses or adds them,
                    ' so 床面積の合計 is not checked against 主居室の面積 plus その他の居室の面積: a 床面積の合計 of 120 with
                    ' rooms of 30 and 50 is stored unchanged.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_床面積の合計)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_床面積の合計, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_主居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_主居室の面積, tempStr)

                    ' Last of the area rows; like the other two it is copied verbatim with no unit
                    ' handling.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_その他の居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_その他の居室の面積, tempStr)

                    ' 外皮 performance and specification choices are two separate keys, copied
                    ' independently.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_外皮_性能基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_外皮_仕様基準, tempStr)

                    ' Renamed mapping: source Webプログラム出力票による goes to target 断熱性能等 in every block,
                    ' so searching by either name alone finds only half of the link.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_Webプログラム出力票による)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_断熱性能等, tempStr)

                    ' Equipment rows (暖房方式 through コージェネ) each map one-to-one by suffix. The 5_1
                    ' group has no equivalents, so they appear only once per block.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_暖房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_暖房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_冷房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_冷房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_換気設備方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_換気設備方式, tempStr)

                    ' 熱交換型 is its own row next to 換気設備方式 rather than part of it.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_熱交換型)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_熱交換型, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_給湯熱源機)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_給湯熱源機, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_配管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_配管, tempStr)

                    ' 水栓 and 浴槽 are independent rows, copied even when 給湯熱源機 is blank.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_水栓)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_水栓, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_浴槽)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_浴槽, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽給湯)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_太陽給湯, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_照明器具)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_照明器具, tempStr)

                    ' 太陽光発電 and コージェネ are the last equipment rows before the document groups
                    ' begin.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽光発電)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_太陽光発電, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_コージェネ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_コージェネ, tempStr)

                    ' Three document groups follow: 基本_, 外皮_ and an unprefixed group. Each has its
                    ' own 自由記載箇所チェック and 自由記載箇所 pair, copied separately, and all three share the
                    ' same suffix structure on both sides.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_基本_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_基本_仕様書, tempStr)


                    ' 面積表 appears in the 基本_ and 外皮_ groups but not in the unprefixed group, which
                    ' has 平面図, 機器表 and 系統図 instead.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_基本_面積表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_基本_自由記載箇所チェック, tempStr)

                    ' Free text for the 基本_ group; its check flag is copied just before it as a
                    ' separate key.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_基本_自由記載箇所, tempStr)

                    ' 評価員記入欄 sits between the 基本_ and 外皮_ groups in every block and is copied
                    ' under the same suffix.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_評価員記入欄)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_評価員記入欄, tempStr)


                    ' 外皮_ document rows mirror the 基本_ rows with the 外皮_ prefix kept on both sides
                    ' of each mapping.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_外皮_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_外皮_仕様書, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_外皮_面積表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_外皮_自由記載箇所チェック, tempStr)

                    ' Free text for the 外皮_ group.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_外皮_自由記載箇所, tempStr)


                    ' Unprefixed 5_2 rows land on unprefixed targets on the 戸建て forms. The 併用住宅
                    ' blocks send the same sources to 一次エネ_-prefixed targets, because there the
                    ' unprefixed names already hold the 5_1 drawing rows.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_仕様書, tempStr)

                    ' 平面図 here is the 5_2 one, stored under the unprefixed 戸建ＲＣ第三面_平面図. The 5_1
                    ' 平面図 was stored under 省エネ_平面図, so the two never collide on this form.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_平面図, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_機器表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_機器表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_系統図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_系統図, tempStr)


                    ' Check and free text for the unprefixed 5_2 group close the RC block for the
                    ' 戸建て form.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所)
                    ' Last write of the 戸建て RC block. Control then leaves the Select, and the 併用住宅
                    ' branch is not examined, because it sits in the ElseIf.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_自由記載箇所, tempStr)
                ' 木造 and 鉄骨造 share one block, and both write 戸建木造第三面 keys. For example,
                ' ConstructionMethod = 戸建て住宅 with construction = 鉄骨造 ends up filling exactly the
                ' same fields as 木造 would.
                Case ConstructionTypes.木造, ConstructionTypes.鉄骨造
                    ' Source keys switch to the 戸建併用木造鉄骨 family. Like the RC family, they are
                    ' shared with the 併用住宅 block, which reads them into 併用木造第五面 targets.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_認定書等_住宅)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_認定書等_住宅の部分)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_認定書等_住宅の部分, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用する基準_建築主判断基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_適用する基準_建築主判断基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用する基準_本則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_適用する基準_本則, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用する基準_附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_適用する基準_附則, tempStr)

                    ' UA and ηA rows match the RC block's pairs one-for-one apart from the
                    ' prefixes.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_UAの基準に適合, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_ηAの基準に適合, tempStr)

                    ' Unlike the RC blocks, 適用条件 here keeps its name on the target side,
                    ' 戸建木造第三面_適用条件.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用条件)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_適用条件, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_躯体の断熱_熱貫流率基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_躯体の断熱_熱貫流率基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_躯体の断熱_熱抵抗値基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_躯体の断熱_熱抵抗値基準, tempStr)

                    ' 開口部比率の区分 い/ろ/は rows are copied separately, exactly as in the RC block.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_開口部比率の区分_い)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_開口部比率の区分_い, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_開口部比率の区分_ろ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_開口部比率の区分_ろ, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_開口部比率の区分_は)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_開口部比率の区分_は, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_緩和措置あり)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_緩和措置あり, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_窓の断熱２)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_窓の断熱２, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_窓の日射４)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_窓の日射４, tempStr)

                    ' 繊維系断熱材等の使用 and the 防湿層/通気層 groups follow the same three-way split as the RC
                    ' block.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_繊維系断熱材等の使用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_繊維系断熱材等の使用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_防湿層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_防湿層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_防湿層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_防湿層の設置_除外規定適用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_防湿層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_防湿層の設置_認定書等, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_通気層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_通気層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_通気層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_通気層の設置_除外規定適用, tempStr)

                    ' Final 通気層 row. This block has no 断熱材の施工 or 熱橋部対策 pairs, so the drawing rows
                    ' come next.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_通気層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_通気層の設置_認定書等, tempStr)

                    ' 5_1 drawing rows for the wooden form again carry the 省エネ_ prefix on the
                    ' target, matching the 戸建て RC naming.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_仕上表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_平面図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_立面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_立面図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_矩計図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_建具表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_建具表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_計算書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_計算書, tempStr)

                    ' Check and free text for the 5_1 group of the wooden form, copied as two
                    ' independent values.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_省エネ_自由記載箇所, tempStr)

                    '**********************一次エネルギー消費量等**************************

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅)
                    ' 5_2 section for the wooden form. It reads exactly the same 戸建併用_5_2 sources
                    ' as the RC block and writes them under 戸建木造第三面, so the list here must stay in
                    ' step with the RC one.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_一次エネ_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅の部分)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_一次エネ_認定書等_住宅の部分, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_性能基準, tempStr)

                    ' Same rename as in the RC block: 設計施工指針の附則 becomes 仕様基準.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_設計施工指針の附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_仕様基準, tempStr)

                    ' Area rows are copied as strings, with no summing or check.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_床面積の合計)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_床面積の合計, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_主居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_主居室の面積, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_その他の居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_その他の居室の面積, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_外皮_性能基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_外皮_仕様基準, tempStr)

                    ' Same rename as in the RC block: Webプログラム出力票による becomes 断熱性能等.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_Webプログラム出力票による)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_断熱性能等, tempStr)

                    ' Equipment rows mirror the RC block with only the prefix changed.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_暖房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_暖房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_冷房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_冷房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_換気設備方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_換気設備方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_熱交換型)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_熱交換型, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_給湯熱源機)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_給湯熱源機, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_配管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_配管, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_水栓)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_水栓, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_浴槽)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_浴槽, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽給湯)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_太陽給湯, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_照明器具)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_照明器具, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽光発電)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_太陽光発電, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_コージェネ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_コージェネ, tempStr)

                    ' 基本_ document group, prefix kept on both sides.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_基本_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_基本_仕様書, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_基本_面積表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_基本_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_基本_自由記載箇所, tempStr)

                    ' 評価員記入欄 is copied in the same position as in the RC block.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_評価員記入欄)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_評価員記入欄, tempStr)


                    ' 外皮_ document group.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_外皮_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_外皮_仕様書, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_外皮_面積表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_外皮_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_外皮_自由記載箇所, tempStr)


                    ' Unprefixed 5_2 rows go to unprefixed 戸建木造第三面 targets, with no collision
                    ' against the 省エネ_-prefixed 5_1 rows written earlier.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_仕様書, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_平面図, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_機器表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_機器表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_系統図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_系統図, tempStr)


                    ' Check flag and free text for the unprefixed 5_2 group.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所)
                    ' Last write for the 戸建て wooden form; End Select follows, then the method
                    ' ends.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.戸建木造第三面_自由記載箇所, tempStr)
            End Select

        ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
            ' Reached only for 併用住宅, and writes 第五面 targets. As in the 戸建て branch, no Case Else
            ' exists, so a construction value outside RC造, 木造 and 鉄骨造 writes nothing.
            Select Case construction
                ' RC block for the 併用住宅 form. It reads the same 戸建併用RC sources as the 戸建て RC
                ' block, so one design entry ends up under either 戸建ＲＣ第三面 or 併用ＲＣ第五面, depending
                ' only on ConstructionMethod.
                Case ConstructionTypes.RC造
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_認定書等_住宅)

                    ' Same copy pattern as before: the value read is stored unchanged, and the
                    ' blank line above it has no effect.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_認定書等_住宅の部分)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_認定書等_住宅の部分, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用する基準_建築主判断基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_適用する基準_建築主判断基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用する基準_本則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_適用する基準_本則, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用する基準_附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_適用する基準_附則, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_UAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_UAの基準に適合, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_ηAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_ηAの基準に適合, tempStr)

                    ' Same rename as in the 戸建て RC block: 適用条件 is written to 開口部比率が基準に適合.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_適用条件)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_開口部比率が基準に適合, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_躯体の断熱_熱貫流率基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_躯体の断熱_熱貫流率基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_躯体の断熱_熱抵抗値基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_躯体の断熱_熱抵抗値基準, tempStr)

                    ' 開口部比率の区分 rows are copied separately, one per variant.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_開口部比率の区分_い)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_開口部比率の区分_い, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_開口部比率の区分_ろ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_開口部比率の区分_ろ, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_開口部比率の区分_は)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_開口部比率の区分_は, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_緩和措置あり)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_緩和措置あり, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_窓の断熱２)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_窓の断熱２, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_窓の日射４)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_窓の日射４, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_繊維系断熱材等の使用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_繊維系断熱材等の使用, tempStr)

                    ' 防湿層 and 通気層 rows follow the same three-way split as in the other blocks.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_防湿層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_防湿層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_防湿層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_防湿層の設置_除外規定適用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_防湿層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_防湿層の設置_認定書等, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_通気層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_通気層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_通気層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_通気層の設置_除外規定適用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_通気層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_通気層の設置_認定書等, tempStr)

                    ' RC-only 断熱材の施工 maps to the 全面密着-suffixed target, as on the 戸建て form.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_断熱材の施工)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_断熱材の施工_全面密着, tempStr)

                    ' 熱橋部対策 rows are present here as in the 戸建て RC block and absent from both
                    ' wooden blocks.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_熱橋部対策_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_熱橋部対策_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_熱橋部対策_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_熱橋部対策_除外規定適用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_5_1_熱橋部対策_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_熱橋部対策_認定書等, tempStr)

                    ' On the 併用住宅 form the 5_1 drawing rows go to unprefixed targets (併用ＲＣ第五面_仕上表
                    ' and so on), unlike the 省エネ_ prefix used on the 戸建て form. Keep this when
                    ' adding rows.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_仕上表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_平面図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_立面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_立面図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_矩計図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_建具表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_建具表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_計算書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_計算書, tempStr)

                    ' Check and free text for the 5_1 group, stored under unprefixed 第五面 names.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用RC_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_自由記載箇所, tempStr)

                    '**********************一次エネルギー消費量等**************************

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅)
                    ' 5_2 section for 併用 RC, reading the shared 戸建併用_5_2 sources; the first two
                    ' rows keep the 一次エネ_ prefix as in every block.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅の部分)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_認定書等_住宅の部分, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_性能基準, tempStr)

                    ' Same rename again: 設計施工指針の附則 becomes 仕様基準.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_設計施工指針の附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_仕様基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_床面積の合計)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_床面積の合計, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_主居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_主居室の面積, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_その他の居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_その他の居室の面積, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_外皮_性能基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_外皮_仕様基準, tempStr)

                    ' Same rename again: Webプログラム出力票による becomes 断熱性能等.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_Webプログラム出力票による)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_断熱性能等, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_暖房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_暖房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_冷房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_冷房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_換気設備方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_換気設備方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_熱交換型)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_熱交換型, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_給湯熱源機)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_給湯熱源機, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_配管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_配管, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_水栓)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_水栓, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_浴槽)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_浴槽, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽給湯)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_太陽給湯, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_照明器具)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_照明器具, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽光発電)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_太陽光発電, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_コージェネ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_コージェネ, tempStr)

                    ' 基本_ and 外皮_ document groups keep their own prefixes here too, so they do not
                    ' clash with the unprefixed 5_1 rows.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_基本_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_基本_仕様書, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_基本_面積表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_基本_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_基本_自由記載箇所, tempStr)

                    ' 評価員記入欄 is copied under the 第五面 prefix.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_評価員記入欄)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_評価員記入欄, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_外皮_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_外皮_仕様書, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_外皮_面積表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_外皮_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_外皮_自由記載箇所, tempStr)


                    ' Unprefixed 5_2 sources go to 一次エネ_-prefixed targets on this form. The
                    ' unprefixed 併用ＲＣ第五面 names already received the 5_1 drawing rows, so 仕上表, 平面図
                    ' and the free-text pair would otherwise collide.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_仕様書, tempStr)

                    ' 5_2 平面図 lands on 一次エネ_平面図; the 5_1 平面図 went to the unprefixed key earlier in
                    ' this block.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_平面図, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_機器表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_機器表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_系統図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_系統図, tempStr)


                    ' Check and free text for the 5_2 group are stored under 一次エネ_ names, separate
                    ' from the 5_1 pair written earlier under unprefixed names.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用ＲＣ第五面_一次エネ_自由記載箇所, tempStr)
                ' 木造 and 鉄骨造 again share one block, writing 併用木造第五面 keys. For example, 併用住宅 with
                ' 鉄骨造 fills exactly these fields and no 併用ＲＣ第五面 field.
                Case ConstructionTypes.木造, ConstructionTypes.鉄骨造
                    ' Reads the 戸建併用木造鉄骨 sources shared with the 戸建て wooden block, so both wooden
                    ' forms draw on one set of design entries.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_認定書等_住宅)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_認定書等_住宅の部分)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_認定書等_住宅の部分, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用する基準_建築主判断基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_適用する基準_建築主判断基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用する基準_本則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_適用する基準_本則, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用する基準_附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_適用する基準_附則, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_UAの基準に適合, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの基準に適合)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_ηAの基準に適合, tempStr)

                    ' As in the 戸建て wooden block, 適用条件 keeps its own name on the target side.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_適用条件)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_適用条件, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_躯体の断熱_熱貫流率基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_躯体の断熱_熱貫流率基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_躯体の断熱_熱抵抗値基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_躯体の断熱_熱抵抗値基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_開口部比率の区分_い)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_開口部比率の区分_い, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_開口部比率の区分_ろ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_開口部比率の区分_ろ, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_開口部比率の区分_は)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_開口部比率の区分_は, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_緩和措置あり)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_緩和措置あり, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_窓の断熱２)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_窓の断熱２, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_窓の日射４)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_窓の日射４, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_繊維系断熱材等の使用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_繊維系断熱材等の使用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_防湿層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_防湿層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_防湿層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_防湿層の設置_除外規定適用, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_防湿層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_防湿層の設置_認定書等, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_通気層の設置_有り)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_通気層の設置_有り, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_通気層の設置_除外規定適用)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_通気層の設置_除外規定適用, tempStr)

                    ' Last 通気層 row; the wooden block has no 断熱材の施工 or 熱橋部対策 pairs, so the drawing
                    ' rows come next.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_通気層の設置_認定書等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_通気層の設置_認定書等, tempStr)

                    ' 5_1 drawing rows go to unprefixed 第五面 targets, the same naming as the 併用 RC
                    ' block.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_仕上表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_平面図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_立面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_立面図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_矩計図, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_建具表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_建具表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_計算書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_計算書, tempStr)

                    ' Check and free text for the 5_1 group, under unprefixed names.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用木造鉄骨_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_自由記載箇所, tempStr)

                    '**********************一次エネルギー消費量等**************************

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅)
                    ' 5_2 section for the 併用 wooden form: the same sources as the other three
                    ' blocks, written under 併用木造第五面.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_認定書等_住宅, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_認定書等_住宅の部分)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_認定書等_住宅の部分, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_性能基準, tempStr)

                    ' Same rename as in the other blocks: 設計施工指針の附則 becomes 仕様基準.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_設計施工指針の附則)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_仕様基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_床面積の合計)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_床面積の合計, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_主居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_主居室の面積, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_その他の居室の面積)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_その他の居室の面積, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_性能基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_外皮_性能基準, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_外皮_仕様基準, tempStr)

                    ' Same rename as in the other blocks: Webプログラム出力票による becomes 断熱性能等.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_Webプログラム出力票による)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_断熱性能等, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_暖房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_暖房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_冷房方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_冷房方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_換気設備方式)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_換気設備方式, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_熱交換型)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_熱交換型, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_給湯熱源機)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_給湯熱源機, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_配管)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_配管, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_水栓)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_水栓, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_浴槽)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_浴槽, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽給湯)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_太陽給湯, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_照明器具)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_照明器具, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_太陽光発電)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_太陽光発電, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_コージェネ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_コージェネ, tempStr)

                    ' 基本_ document group with the prefix kept.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_基本_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_基本_仕様書, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_基本_面積表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_基本_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_基本_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_基本_自由記載箇所, tempStr)

                    ' 評価員記入欄 is copied under the 併用木造第五面 prefix.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_評価員記入欄)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_評価員記入欄, tempStr)


                    ' 外皮_ document group with the prefix kept.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_外皮_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_外皮_仕様書, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_面積表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_外皮_面積表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_外皮_自由記載箇所チェック, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_外皮_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_外皮_自由記載箇所, tempStr)


                    ' As in the 併用 RC block, the unprefixed 5_2 rows are written to 一次エネ_ targets,
                    ' because the unprefixed 第五面 names already hold the 5_1 rows.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕上表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_仕上表, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_仕様書)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_仕様書, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_平面図, tempStr)


                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_機器表)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_機器表, tempStr)

                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_系統図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_系統図, tempStr)


                    ' Check flag for the 5_2 group, copied independently of the free text that
                    ' follows.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_自由記載箇所チェック, tempStr)

                    ' Last write of the method. After End Select and End If the method returns,
                    ' and a ConstructionMethod other than 戸建て住宅 or 併用住宅 has left the long-term
                    ' template untouched.
                    tempStr = GetValue(DocumentDesignKeys.戸建併用_5_2_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第五面_一次エネ_自由記載箇所, tempStr)
            End Select
        End If
    End Sub

End Class

End Namespace
