Namespace ZALRETRA
''' <summary> WorkPageKeys を表す列挙型 </summary>
Public Enum WorkPageKeys
    ' Note: 追加変更した場合、TELLARAProject/getWorkPageKeys にも出てくる

    ''' <summary> キーなし </summary>
    None = -1

    ''' <summary> ホーム </summary>
    Home = 1
    ''' <summary> メイン(設計) </summary>
    メイン_設計住宅性能評価 = 100
    ''' <summary> メイン(建設) </summary>
    メイン_建設住宅性能評価 = 101
    ''' <summary> メイン(長期) </summary>
    メイン_長期優良住宅 = 102

    ' 申請する住宅の情報
    ''' <summary> 申請する住宅の情報(申請物件概要) </summary>
    申請物件概要 = 200
    ''' <summary> 申請する住宅の情報(申請者等の概要) </summary>
    申請者等の概要 = 201
    ''' <summary> 申請する住宅の情報(申請内容の選択等) </summary>
    申請内容の選択等 = 202
    ''' <summary> 申請する住宅の情報(等級評価方法) </summary>
    等級評価方法 = 203
    ''' <summary> 申請する住宅の情報(建築確認申請物件読込) </summary>
    建築確認申請物件読込 = 204

    ' 申請書ワークシート群
    ''' <summary> 申請書ワークシート群(設計) </summary>
    設計_申請書 = 210
    ''' <summary> 申請書ワークシート群(設計) </summary>
    設計_委任状 = 211
    ''' <summary> 申請書ワークシート群(設計) </summary>
    設計_評価方法 = 212
    ''' <summary> 申請書ワークシート群(設計) </summary>
    設計_設計内容説明書 = 213
    ''' <summary> 申請書ワークシート群(設計)(混構造) </summary>
    設計_設計内容説明書_混構造 = 214

    ''' <summary> 申請書ワークシート群(建設) </summary>
    建設_申請書 = 220
    ''' <summary> 申請書ワークシート群(建設) </summary>
    建設_委任状 = 221
    ''' <summary> 申請書ワークシート群(建設) </summary>
    建設_エクセル出力 = 222

    ' 依頼書ワークシート群
    ''' <summary> 依頼書ワークシート群(長期) </summary>
    長期_技術的審査依頼書 = 230
    ''' <summary> 依頼書ワークシート群(長期) </summary>
    長期_技術的審査委任状 = 231
    ''' <summary> 申請書ワークシート群 </summary>
    長期_認定申請書 = 232
    ''' <summary> 申請書ワークシート群 </summary>
    長期_認定申請委任状 = 233
    ''' <summary> 申請書ワークシート群(活用状況)(ERI用) </summary>
    長期_活用状況 = 234
    ''' <summary> (設計内容説明書)(戸建)(ERI用) </summary>
    長期_設計内容説明書 = 235
    ''' <summary> (設計内容説明書)(併用)(ERI用) </summary>
    長期_設計内容説明書_混構造 = 236

    ''' <summary> 申請書ワークシート群(設計内容説明書)ERI用 マイクロソフトのフォント版 </summary>
    長期_設計内容説明書_ERI用 = 237
    ''' <summary> 申請書ワークシート群 </summary>
    長期_設計内容説明書_行政用 = 238
    ''' <summary> (設計内容説明書)(併用)(ERI用) </summary>
    長期_設計内容説明書_混構造_ERI用 = 239
    ''' <summary> 申請書ワークシート群(活用状況)(ERI用) </summary>
    長期_活用状況_ERI用 = 240
    ''' <summary> 申請書ワークシート群(設計内容説明書)(行政用) </summary>
    長期_認定申請書_行政用 = 241
    ''' <summary> 申請書ワークシート群 </summary>
    長期_認定申請委任状_行政用 = 242
    ''' <summary> 申請書ワークシート群(設計内容説明書)機関用 　行政申請用だけど、機関用作ってみる </summary>
    長期_設計内容説明書_機関用 = 243
    ''' <summary> 申請書ワークシート群(活用状況)(機関用) </summary>
    長期_活用状況_機関用 = 244
    ''' <summary> 申請書ワークシート群(設計内容説明書)(併用)(機関用) </summary>
    長期_設計内容説明書_混構造_機関用 = 245

    '確認申請書ワークシート群
    ''' <summary> 確認申請求第一面 </summary>
    長期_確認申請書 = 246
    ''' <summary> 委任状 </summary>
    長期_確認申請委任状 = 247

    ' PDF出力
    ''' <summary> PDF出力 </summary>
    PDF出力 = 300

    ' ファイルを作る
    ''' <summary> ファイル作成 </summary>
    申請ファイル作成 = 301

    ' ファイルを読み込む
    ''' <summary> 変更設計の開始 </summary>
    変更設計の開始 = 302
    ''' <summary> 変更建設の開始 </summary>
    変更建設の開始 = 303
    ''' <summary> 変更長期の開始 </summary>
    変更長期の開始 = 304

    ''' <summary> 電子申請用申請情報 </summary>
    電子申請用申請情報 = 800

    ''' <summary> 変更項目 </summary>
    変更項目 = 900
End Enum
End Namespace
