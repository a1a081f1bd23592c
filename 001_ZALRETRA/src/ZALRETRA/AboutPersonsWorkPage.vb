' Sets up a work page whose many combo boxes are filled from fixed lookup lists. The constructor
' that takes a root and key runs the base setup, builds the designer controls and applies design
' settings. It then fills the lists through LoadData, and only after that wraps _personTabs in a
' TabPageManager, so LoadData cannot rely on that manager. LoadData gathers the combo boxes into
' three local lists, one for each lookup source: prefectures, government offices and architect
' qualifications. For each box it clears the items and then adds each entry of that source, so
' calling it again refreshes the boxes instead of appending duplicates.
Imports Belsara
Imports Belsara.FixedDataObjects
Imports Belsara.FixedDataObjects.FixedDatas

Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは AboutPersonsWorkPage 呼び出しで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="root">ルート</param>
    ''' <param name="workpageKeyValue">ワークページキー値</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)

        ' Only this overload goes on to fill the lists; the parameterless constructor stops after
        ' InitializeComponent and never calls LoadData.
        MyBase.New(root, workpageKeyValue)

        ' この呼び出しはデザイナーで必要です。
        Me.InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.InitializeControlDesignSettings(Me)

        'データの読込
        Call Me.LoadData()

        '必要なクラスをインスタンス
        Me._tabPageManager = New TabPageManager(Me._personTabs)


    End Sub

#End Region
#Region "データ読込"

    ''' <summary>
    ''' データ読込
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub LoadData()

        ''' <summary>
        ''' 外部コンボボックス(都道府県)
        ''' </summary>
        ''' <remarks></remarks>
        Dim _cmbs1 As New List(Of System.Windows.Forms.ComboBox)

        'リストの作成
        _cmbs1.Add(Me.cmbAdd_A1_1)
        ' Address boxes and office registration boxes all take the same prefecture list; the order
        ' of these Add calls only sets the order in which the boxes are filled.
        _cmbs1.Add(Me.cmbAdd_A2_1)
        _cmbs1.Add(Me.cmbAdd_A3_1)
        _cmbs1.Add(Me.cmbJimuTouroku_B1)
        _cmbs1.Add(Me.cmbAdd_B1_1)
        _cmbs1.Add(Me.cmbAdd_K_A1_1)
        _cmbs1.Add(Me.cmbAdd_K_A2_1)
        _cmbs1.Add(Me.cmbAdd_K_A3_1)
        _cmbs1.Add(Me.cmbJimuTouroku_K_B1)
        _cmbs1.Add(Me.cmbAdd_K_B1_1)
        _cmbs1.Add(Me.cmbJimuTouroku_K_B2)
        _cmbs1.Add(Me.cmbAdd_K_B2_1)
        _cmbs1.Add(Me.cmbAdd_K_C1_1)
        _cmbs1.Add(Me.cmbAdd_C_A1_1)
        _cmbs1.Add(Me.cmbAdd_C_A2_1)
        _cmbs1.Add(Me.cmbShinAdd_1_1)
        _cmbs1.Add(Me.cmbShinAdd_2_1)
        _cmbs1.Add(Me.cmbShinAdd_3_1)
        _cmbs1.Add(Me.cmbShinAdd_4_1)
        _cmbs1.Add(Me.cmbShinAdd_5_1)
        _cmbs1.Add(Me.cmbKenAdd_1_1)
        _cmbs1.Add(Me.cmbKenAdd_2_1)
        _cmbs1.Add(Me.cmbKenAdd_3_1)
        _cmbs1.Add(Me.cmbKenAdd_4_1)
        _cmbs1.Add(Me.cmbKenAdd_5_1)
        _cmbs1.Add(Me.cmbSekJimuTouroku_1)
        _cmbs1.Add(Me.cmbSekAdd_1_1)
        _cmbs1.Add(Me.cmbSekJimuTouroku_2)
        _cmbs1.Add(Me.cmbSekAdd_2_1)
        _cmbs1.Add(Me.cmbSekJimuTouroku_3)
        _cmbs1.Add(Me.cmbSekAdd_3_1)
        _cmbs1.Add(Me.cmbSekJimuTouroku_4)
        _cmbs1.Add(Me.cmbSekAdd_4_1)
        _cmbs1.Add(Me.cmbSekJimuTouroku_5)
        _cmbs1.Add(Me.cmbSekAdd_5_1)
        _cmbs1.Add(Me.cmbKanriJimuTouroku_1)
        _cmbs1.Add(Me.cmbKanriAdd_1_1)
        _cmbs1.Add(Me.cmbKanriJimuTouroku_2)
        _cmbs1.Add(Me.cmbKanriAdd_2_1)
        _cmbs1.Add(Me.cmbKanriJimuTouroku_3)
        _cmbs1.Add(Me.cmbKanriAdd_3_1)
        _cmbs1.Add(Me.cmbKanriJimuTouroku_4)
        _cmbs1.Add(Me.cmbKanriAdd_4_1)
        _cmbs1.Add(Me.cmbKanriJimuTouroku_5)
        _cmbs1.Add(Me.cmbKanriAdd_5_1)

        ' Each group of five address boxes is listed the same way; a box left out of these lists
        ' is never cleared or filled here.
        _cmbs1.Add(Me.cmbSekouAdd_1_1)
        _cmbs1.Add(Me.cmbSekouAdd_2_1)
        _cmbs1.Add(Me.cmbSekouAdd_3_1)
        _cmbs1.Add(Me.cmbSekouAdd_4_1)
        _cmbs1.Add(Me.cmbSekouAdd_5_1)

        ' This is the last group of the 55 boxes that receive the prefecture list (45 above, then
        ' two groups of 5).
        _cmbs1.Add(Me.cmbIraAdd_1_1)
        _cmbs1.Add(Me.cmbIraAdd_2_1)
        _cmbs1.Add(Me.cmbIraAdd_3_1)
        _cmbs1.Add(Me.cmbIraAdd_4_1)
        _cmbs1.Add(Me.cmbIraAdd_5_1)

        ' This is declared outside the loops so that each For Each reuses it, and each element of
        ' PrefectureTypes is assigned to this keyed item type as it is read.
        Dim cmbtyperow As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.PrefectureTypes, Belsara.FixedDataObjects.PrefectureTypeKeys)

        '読み込み機能
        For Each cmb As System.Windows.Forms.ComboBox In _cmbs1
            '初期化
            cmb.Items.Clear()
            '読込
            For Each cmbtyperow In Belsara.FixedDataObjects.FixedDatas.PrefectureTypes
                ' The item objects are added as they are, not their text, so a box's SelectedItem
                ' later gives back the keyed item; with 55 boxes and N prefectures this makes 55 ×
                ' N additions.
                cmb.Items.Add(cmbtyperow)
            Next
        Next


        ''' <summary>
        ''' 外部コンボボックス(行政庁)
        ''' </summary>
        ''' <remarks></remarks>
        Dim _cmbs2 As New List(Of System.Windows.Forms.ComboBox)

        'リストの作成
        _cmbs2.Add(Me.cmbShikakuTouroku_B1)
        ' The permit and registration authority boxes take the government office list instead, 19
        ' boxes in all.
        _cmbs2.Add(Me.cmbShikakuTouroku_K_B1)
        _cmbs2.Add(Me.cmbShikakuTouroku_K_B2)
        _cmbs2.Add(Me.cmbKyoka_K_C1)

        _cmbs2.Add(Me.cmbSekShikakuTouroku_1)
        _cmbs2.Add(Me.cmbSekShikakuTouroku_2)
        _cmbs2.Add(Me.cmbSekShikakuTouroku_3)
        _cmbs2.Add(Me.cmbSekShikakuTouroku_4)
        _cmbs2.Add(Me.cmbSekShikakuTouroku_5)

        _cmbs2.Add(Me.cmbKanriShikakuTouroku_1)
        _cmbs2.Add(Me.cmbKanriShikakuTouroku_2)
        _cmbs2.Add(Me.cmbKanriShikakuTouroku_3)
        _cmbs2.Add(Me.cmbKanriShikakuTouroku_4)
        _cmbs2.Add(Me.cmbKanriShikakuTouroku_5)

        ' This is the final group of five for the government office list.
        _cmbs2.Add(Me.cmbSekouKyoka_1)
        _cmbs2.Add(Me.cmbSekouKyoka_2)
        _cmbs2.Add(Me.cmbSekouKyoka_3)
        _cmbs2.Add(Me.cmbSekouKyoka_4)
        _cmbs2.Add(Me.cmbSekouKyoka_5)

        ' This is typed to the government office item so that entries from GovernmentOfficeTypes
        ' are read as keyed items.
        Dim cmbtyperow2 As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.GovernmentOfficeTypes, Belsara.FixedDataObjects.GovernmentOfficeTypeKeys)

        '読み込み機能
        For Each cmb2 As System.Windows.Forms.ComboBox In _cmbs2
            '初期化
            cmb2.Items.Clear()
            '読込
            For Each cmbtyperow2 In Belsara.FixedDataObjects.FixedDatas.GovernmentOfficeTypes
                ' This follows the same clear-then-add pattern as the prefecture loop, so each of
                ' the 19 boxes ends up holding exactly one copy of the office list.
                cmb2.Items.Add(cmbtyperow2)
            Next
        Next


        ''' <summary>
        ''' 外部コンボボックス(建築士資格)
        ''' </summary>
        ''' <remarks></remarks>
        Dim _cmbs3 As New List(Of System.Windows.Forms.ComboBox)

        'リストの作成
        _cmbs3.Add(Me.cmbShikaku_B1)
        ' Shikaku and Jimu boxes come in pairs, and both boxes of a pair take the architect
        ' qualification list.
        _cmbs3.Add(Me.cmbJimu_B1)
        _cmbs3.Add(Me.cmbShikaku_K_B1)
        _cmbs3.Add(Me.cmbJimu_K_B1)
        _cmbs3.Add(Me.cmbShikaku_K_B2)
        _cmbs3.Add(Me.cmbJimu_K_B2)

        _cmbs3.Add(Me.cmbSekShikaku_1)
        _cmbs3.Add(Me.cmbSekJimu_1)
        _cmbs3.Add(Me.cmbSekShikaku_2)
        _cmbs3.Add(Me.cmbSekJimu_2)
        _cmbs3.Add(Me.cmbSekShikaku_3)
        _cmbs3.Add(Me.cmbSekJimu_3)
        _cmbs3.Add(Me.cmbSekShikaku_4)
        _cmbs3.Add(Me.cmbSekJimu_4)
        _cmbs3.Add(Me.cmbSekShikaku_5)
        _cmbs3.Add(Me.cmbSekJimu_5)

        ' The Kanri pairs repeat the Sek pairs, bringing this list to 26 boxes.
        _cmbs3.Add(Me.cmbKanriShikaku_1)
        _cmbs3.Add(Me.cmbKanriJimu_1)
        _cmbs3.Add(Me.cmbKanriShikaku_2)
        _cmbs3.Add(Me.cmbKanriJimu_2)
        _cmbs3.Add(Me.cmbKanriShikaku_3)
        _cmbs3.Add(Me.cmbKanriJimu_3)
        _cmbs3.Add(Me.cmbKanriShikaku_4)
        _cmbs3.Add(Me.cmbKanriJimu_4)
        _cmbs3.Add(Me.cmbKanriShikaku_5)
        _cmbs3.Add(Me.cmbKanriJimu_5)

        ' This is typed to the architect qualification item, matching the entries read from
        ' ArchitectQualificationTypes.
        Dim cmbtyperow3 As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.ArchitectQualificationTypes, Belsara.FixedDataObjects.ArchitectQualificationTypeKeys)

        '読み込み機能
        For Each cmb3 As System.Windows.Forms.ComboBox In _cmbs3
            '初期化
            cmb3.Items.Clear()
            '読込
            For Each cmbtyperow3 In Belsara.FixedDataObjects.FixedDatas.ArchitectQualificationTypes
                ' This is the last fill. Because the tab manager is created only after LoadData
                ' returns, nothing in this method may use it.
                cmb3.Items.Add(cmbtyperow3)
            Next
        Next

    End Sub

#End Region


End Class
End Namespace
