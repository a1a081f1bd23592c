Namespace ZALRETRA
''' <summary> TemplateKeys を表す列挙型 </summary>
Public Enum TemplateKeys
    ' Note: 追加変更した場合、TELLARAProject/getWorkSheetFromKey にも変更が必要

    ''' <summary> キーなし </summary>
    None = -1

    ''' <summary> 申請書(設計)第一面 一名用 </summary>
    申請書_設計第一面_一名用 = 1
    ''' <summary> 申請書(設計)第一面 二名用 </summary>
    申請書_設計第一面_二名用 = 2
    ''' <summary> 申請書(設計)第二面 </summary>
    申請書_設計第二面 = 3
    ''' <summary> 申請書(設計)第三面 </summary>
    申請書_設計第三面 = 4
    ''' <summary> 申請書(設計)第四面 </summary>
    申請書_設計第四面 = 5

    ''' <summary> 申請書(設計)第二面 別紙１ </summary>
    申請書_設計第二面_別紙１ = 6
    ''' <summary> 申請書(設計)第二面 別紙３ </summary>
    申請書_設計第二面_別紙３ = 7
    ''' <summary> 申請書(設計)第二面 別紙４ </summary>
    申請書_設計第二面_別紙４ = 8
    ''' <summary> 申請書(設計)第二面 別紙５ </summary>
    申請書_設計第二面_別紙５戸建 = 9
    ''' <summary> 申請書(設計)第二面 別紙５ </summary>
    申請書_設計第二面_別紙５併用 = 10

    ''' <summary> 申請書(設計)注意事項 </summary>
    申請書_設計注意事項_戸建 = 11
    ''' <summary> 申請書(設計)注意事項 </summary>
    申請書_設計注意事項_併用 = 12

    ''' <summary> 申請書(設計)委任状 一名用 </summary>
    申請書_設計委任状_一名用 = 13
    ''' <summary> 申請書(設計)委任状 二名用 </summary>
    申請書_設計委任状_二名用 = 14
    ''' <summary> 申請書(設計)委任状 三名用 </summary>
    申請書_設計委任状_三名用 = 15
    ''' <summary> 申請書(設計)委任状 別紙 </summary>
    申請書_設計委任状_別紙 = 16

    ''' <summary> 申請書(変更)第一面 一名用 </summary>
    申請書_変更第一面_一名用 = 17
    ''' <summary> 申請書(変更)第一面 二名用 </summary>
    申請書_変更第一面_二名用 = 18

    ''' <summary> 申請書(変更)第二面 別紙５ </summary>
    申請書_変更設計第二面_別紙５戸建 = 64
    ''' <summary> 申請書(変更)第二面 別紙５ </summary>
    申請書_変更設計第二面_別紙５併用 = 65


    ''' <summary> 申請書(設計)注意事項 </summary>
    申請書_変更注意事項_戸建 = 19
    ''' <summary> 申請書(設計)注意事項 </summary>
    申請書_変更注意事項_併用 = 20

    ''' <summary> 申請書(建設)第一面 一名用 </summary>
    申請書_建設第一面_一名用 = 21
    ''' <summary> 申請書(建設)第一面 二名用 </summary>
    申請書_建設第一面_二名用 = 22
    ''' <summary> 申請書(建設)第二面 </summary>
    申請書_建設第二面 = 23
    ''' <summary> 申請書(建設)第三面 </summary>
    申請書_建設第三面 = 24

    ''' <summary> 申請書(建設)第二面 別紙１ </summary>
    申請書_建設第二面_別紙１ = 25
    ''' <summary> 申請書(建設)第二面 別紙３ </summary>
    申請書_建設第二面_別紙３ = 26
    ''' <summary> 申請書(建設)第二面 別紙４ </summary>
    申請書_建設第二面_別紙４ = 27
    ''' <summary> 申請書(建設)第二面 別紙５ </summary>
    申請書_建設第二面_別紙５ = 28
    ''' <summary> 申請書(建設)第二面 別紙６ </summary>
    申請書_建設第二面_別紙６ = 29
    ''' <summary> 申請書(建設)第二面 別紙７ </summary>
    申請書_建設第二面_別紙７戸建 = 30
    ''' <summary> 申請書(建設)第二面 別紙７ </summary>
    申請書_建設第二面_別紙７併用 = 31

    ''' <summary> 申請書(建設)注意事項 </summary>
    申請書_建設注意事項 = 32

    ''' <summary> 申請書(建設)第一面 一名用 </summary>
    申請書_変更建設第一面_一名用 = 33
    ''' <summary> 申請書(建設)第一面 二名用 </summary>
    申請書_変更建設第一面_二名用 = 34
    ''' <summary> 申請書(建設)注意事項 </summary>
    申請書_変更建設注意事項 = 35

    ''' <summary> 依頼書(長期)技術的審査依頼書 一名用 </summary>
    依頼書_長期技術的審査依頼書_一名用 = 36
    ''' <summary> 依頼書(長期)技術的審査依頼書 一名用(H28 4月変更版) </summary>
    依頼書_長期技術的審査依頼書_一名用_h28_4 = 1036
    ''' <summary> 依頼書(長期)技術的審査依頼書 二名用 </summary>
    依頼書_長期技術的審査依頼書_二名用 = 37
    ''' <summary> 依頼書(長期)技術的審査依頼書 二名用(H28 4月変更版) </summary>
    依頼書_長期技術的審査依頼書_二名用_h28_4 = 1037
    ''' <summary> 依頼書(長期)複数依頼者 </summary>
    依頼書_長期複数依頼者 = 38
    ''' <summary> 依頼書(長期)注意事項 </summary>
    依頼書_長期注意事項 = 39
    ''' <summary> 依頼書(長期)委任状 一名用 </summary>
    依頼書_長期委任状_一名用 = 40
    ''' <summary> 依頼書(長期)委任状 二名用 </summary>
    依頼書_長期委任状_二名用 = 41
    ''' <summary> 依頼書(長期)委任状 三名用 </summary>
    依頼書_長期委任状_三名用 = 42

    ''' <summary> 依頼書(長期)(変更)技術的審査依頼書 一名用 </summary>
    依頼書_長期変更変更技術的審査依頼書_一名用 = 43
    ''' <summary> 依頼書(長期)(変更)技術的審査依頼書 一名用(H28 4月変更版) </summary>
    依頼書_長期変更変更技術的審査依頼書_一名用_h28_4 = 1043
    ''' <summary> 依頼書(長期)(変更)技術的審査依頼書 二名用 </summary>
    依頼書_長期変更変更技術的審査依頼書_二名用 = 44
    ''' <summary> 依頼書(長期)(変更)技術的審査依頼書 二名用(H28 4月変更版) </summary>
    依頼書_長期変更変更技術的審査依頼書_二名用_h28_4 = 1044
    ''' <summary> 依頼書(長期)(変更)複数依頼者 </summary>
    依頼書_長期変更複数依頼者 = 45
    ''' <summary> 依頼書(長期)(変更)注意事項 </summary>
    依頼書_長期変更注意事項 = 46


    ''' <summary> 申請書(長期)第一面 一名用 </summary>
    申請書_長期第一面_一名用 = 47
    ''' <summary> 申請書(長期)第一面 一名用(H28 4月変更版) </summary>
    申請書_長期第一面_一名用_h28_4 = 1047
    ''' <summary> 申請書(長期)第一面 二名用 </summary>
    申請書_長期第一面_二名用 = 48
    ''' <summary> 申請書(長期)第一面 二名用(H28 4月変更版) </summary>
    申請書_長期第一面_二名用_h28_4 = 1048
    ''' <summary> 申請書(長期)第二面 </summary>
    申請書_長期第二面 = 49
    ''' <summary> 申請書(長期)第二面(H28 4月変更版) </summary>
    申請書_長期第二面_h28_4 = 1049
    ''' <summary> 申請書(長期)第三面 </summary>
    申請書_長期第三面_併用 = 50
    ''' <summary> 申請書(長期)第四面 1・2項申請用 </summary>
    申請書_長期第四面_1_2項申請用 = 51
    ''' <summary> 申請書(長期)第四面 3項申請用 </summary>
    申請書_長期第四面_3項申請用 = 52
    ''' <summary> 申請書(長期)複数申請者 </summary>
    申請書_長期複数申請者 = 53
    ''' <summary> 申請書(長期)委任状 一名用 </summary>
    申請書_長期委任状_一名用 = 54
    ''' <summary> 申請書(長期)委任状 二名用 </summary>
    申請書_長期委任状_二名用 = 55
    ''' <summary> 申請書(長期)委任状 三名用 </summary>
    申請書_長期委任状_三名用 = 56
    ''' <summary> 申請書(長期)委任状 別紙 </summary>
    申請書_長期委任状_別紙 = 57

    ''' <summary> 確認申請書(長期)第一面 </summary>
    確認申請書_長期第一面 = 80
    ''' <summary>確認申請書(長期)第二面 </summary>
    確認申請書_長期第二面 = 82
    ''' <summary>確認申請書(長期)第三面_併用 </summary>
    確認申請書_長期第三面_併用 = 83
    ''' <summary>確認申請書(長期)委任状 </summary>
    確認申請書_長期委任状 = 84

    ''' <summary> 申請書(長期)(変更)変更認定申請書 一名用 </summary>
    申請書_長期変更変更認定申請書_一名用 = 58
    ''' <summary> 申請書(長期)(変更)変更認定申請書 一名用(H28 4月変更版) </summary>
    申請書_長期変更変更認定申請書_一名用_h28_4 = 1058
    ''' <summary> 申請書(長期)(変更)変更認定申請書 二名用 </summary>
    申請書_長期変更変更認定申請書_二名用 = 59
    ''' <summary> 申請書(長期)(変更)変更認定申請書 二名用(H28 4月変更版) </summary>
    申請書_長期変更変更認定申請書_二名用_h28_4 = 1059
    ''' <summary> 申請書(長期)(変更)複数申請者 </summary>
    申請書_長期変更複数申請者 = 60
    ''' <summary> 申請書(長期)(変更)委任状 一名用 </summary>
    申請書_長期変更委任状_一名用 = 61
    ''' <summary> 申請書(長期)(変更)委任状 二名用 </summary>
    申請書_長期変更委任状_二名用 = 62
    ''' <summary> 申請書(長期)(変更)委任状 三名用 </summary>
    申請書_長期変更委任状_三名用 = 63

    ''' <summary> 申請書(設計)申出書 </summary>
    申請書_申出書_別添 = 70

    ''' <summary> 確認申請書(設計)変更申請求 </summary>
    確認申請書_変更長期第一面 = 90

    ' 毎回自動で出力し直すシート

    ''' <summary> 共通kh </summary>
    共通kh = 101

    ''' <summary> 設計内容kh w_1 </summary>
    設計内容kh_w_1 = 201
    ''' <summary> 設計内容kh sr_1 </summary>
    設計内容kh_sr_1 = 202
    ''' <summary> 設計内容kh 2_1 </summary>
    設計内容kh_2_1 = 203
    ''' <summary> 設計内容k 2_4 </summary>
    設計内容k_2_4 = 204
    ''' <summary> 設計内容kh 2_5 </summary>
    設計内容kh_2_5 = 205
    ''' <summary> 設計内容kh 2_6 </summary>
    設計内容kh_2_6 = 206
    ''' <summary> 設計内容kh w_3_1 </summary>
    設計内容kh_w_3_1 = 207
    ''' <summary> 設計内容kh w_3_1_part </summary>
    設計内容kh_w_3_1_part = 1207
    ''' <summary> 設計内容kh s_3_1 </summary>
    設計内容kh_s_3_1 = 208
    ''' <summary> 設計内容kh s_3_1_part </summary>
    設計内容kh_s_3_1_part = 1208
    ''' <summary> 設計内容kh r_3_1 </summary>
    設計内容kh_r_3_1 = 209
    ''' <summary> 設計内容kh r_3_1_part </summary>
    設計内容kh_r_3_1_part = 1209
    ''' <summary> 設計内容k 4_1 </summary>
    設計内容k_4_1 = 210
    ''' <summary> 設計内容kh ws_5_1 </summary>
    設計内容kh_ws_5_1 = 211
    ''' <summary> 設計内容kh r_5_1 </summary>
    設計内容kh_r_5_1 = 212
    ''' <summary> 設計内容kh r_5_1_part </summary>
    設計内容kh_r_5_1_part = 1212
    ''' <summary> 設計内容kh 5_2 </summary>
    設計内容kh_5_2 = 213
    ''' <summary> 設計内容kh 6_1 </summary>
    設計内容kh_6_1 = 214
    ''' <summary> 設計内容kh 6_2 </summary>
    設計内容kh_6_2 = 215
    ''' <summary> 設計内容kh 7_1 </summary>
    設計内容kh_7_1 = 216
    ''' <summary> 設計内容kh 7_2 </summary>
    設計内容kh_7_2 = 217
    ''' <summary> 設計内容k 8_4 </summary>
    設計内容k_8_4 = 218
    ''' <summary> 設計内容kh 5_9_1 </summary>
    設計内容kh_5_9_1 = 219
    ''' <summary> 設計内容kh 4_9_1 </summary>
    設計内容kh_4_9_1 = 220
    ''' <summary> 設計内容k 3_9_1 </summary>
    設計内容k_3_9_1 = 221
    ''' <summary> 設計内容kh 2_9_1 </summary>
    設計内容kh_2_9_1 = 222
    ''' <summary> 設計内容kh 1_9_1 </summary>
    設計内容kh_1_9_1 = 223
    ''' <summary> 設計内容k 10_1 </summary>
    設計内容k_10_1 = 224

    ''' <summary> 設計内容h 4_2 </summary>
    設計内容h_4_2 = 225
    ''' <summary> 設計内容h 4_3 </summary>
    設計内容h_4_3 = 226
    ''' <summary> 設計内容h 4_4 </summary>
    設計内容h_4_4 = 227
    ''' <summary> 設計内容h 2_2 </summary>
    設計内容h_2_2 = 228
    ''' <summary> 設計内容h 2_3 </summary>
    設計内容h_2_3 = 229
    ''' <summary> 設計内容h 2_4 </summary>
    設計内容h_2_4 = 230
    ''' <summary> 設計内容h 2_7 </summary>
    設計内容h_2_7 = 231
    ''' <summary> 設計内容h 4_1 </summary>
    設計内容h_4_1 = 232

    ''' <summary> 設計内容併用音8_1イ </summary>
    設計内容併用音8_1イ = 233
    ''' <summary> 設計内容併用音8_1イ_2面 </summary>
    設計内容併用音8_1イ_2 = 249
    ''' <summary> 設計内容併用音8_1ロ上 </summary>
    設計内容併用音8_1ロ = 234
    ''' <summary> 設計内容併用音木造8_1ロ上 </summary>
    設計内容併用音木造8_1ロ上 = 235
    ''' <summary> 設計内容併用音木造8_1ロ下 </summary>
    設計内容併用音木造8_1ロ下 = 1235
    ''' <summary> 設計内容併用音8_2イ </summary>
    設計内容併用音8_2イ = 236
    ''' <summary> 設計内容併用音8_2ロ </summary>
    設計内容併用音8_2ロ = 237
    ''' <summary> 設計内容h 8_3 </summary>
    設計内容h_8_3 = 238
    ''' <summary> 設計内容h 3_9_1 </summary>
    設計内容h_3_9_1 = 239
    ''' <summary> 設計内容h 5_9_2 </summary>
    設計内容h_5_9_2 = 240
    ''' <summary> 設計内容h 4_9_2 </summary>
    設計内容h_4_9_2 = 241
    ''' <summary> 設計内容h 3_9_2 </summary>
    設計内容h_3_9_2 = 242
    ''' <summary> 設計内容h 2_9_2 </summary>
    設計内容h_2_9_2 = 243
    ''' <summary> 設計内容h 1_9_2 </summary>
    設計内容h_1_9_2 = 244
    ''' <summary> 設計内容h 9 </summary>
    設計内容h_9 = 245
    ''' <summary> 設計内容h 10_1 </summary>
    設計内容h_10_1 = 246

    ''' <summary> 設計内容_長期_戸建_共通 </summary>
    設計内容_長期_戸建_共通 = 300
    ''' <summary> 設計内容_長期_木造第二面 </summary>
    設計内容_長期_木造第二面 = 301
    ''' <summary> 設計内容_長期_戸建第三面 </summary>
    設計内容_長期_戸建第三面 = 302
    ''' <summary> 設計内容_長期_鉄骨第二面 </summary>
    設計内容_長期_鉄骨第二面 = 303
    ''' <summary> 設計内容_長期_ＲＣ第二面 </summary>
    設計内容_長期_ＲＣ第二面 = 304
    ''' <summary> 設計内容_長期_戸建ＲＣ第三面 </summary>
    設計内容_長期_戸建ＲＣ第三面 = 305

    ''' <summary> 設計内容_長期_戸建_その他 </summary>
    設計内容_長期_戸建その他 = 306

    ''' <summary> 設計内容_長期_併用_共通 </summary>
    設計内容_長期_併用_共通 = 400
    ''' <summary> 設計内容_長期_併用第三面 </summary>
    設計内容_長期_併用第三面 = 401
    ''' <summary> 設計内容_長期_併用第四面 </summary>
    設計内容_長期_併用第四面 = 402
    ''' <summary> 設計内容_長期_併用第五面 </summary>
    設計内容_長期_併用第五面 = 403
    ''' <summary> 設計内容_長期_併用ＲＣ第五面 </summary>
    設計内容_長期_併用ＲＣ第五面 = 404

    ''' <summary> 設計内容_長期_併用その他 </summary>
    設計内容_長期_併用その他 = 405

    ''' <summary> 評価方法_戸建 </summary>
    評価方法_戸建 = 501
    ''' <summary> 評価方法_併用 </summary>
    評価方法_併用 = 502
    ''' <summary> 長期活用状況 </summary>
    長期活用状況 = 503
    ''' <summary> 長期活用状況_ERI用 </summary>
    長期活用状況_ERI用 = 504

End Enum
End Namespace
