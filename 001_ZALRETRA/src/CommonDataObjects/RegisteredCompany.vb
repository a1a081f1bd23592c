' Stores company and person details as keyed records, each wrapping one CompanyStructClass that
' holds a reference type, an index, names with kana readings, address, telephone, and licence and
' registration fields. LoadXml fills that instance from the attributes of one XML element and
' AppendXml writes it back under matching names, each calling the base class first. ReferenceTypes
' defines seven codes and many aliases that reuse them. The collection adds only a read-only limit
' of 30.
Imports CommonDataObjects
Imports Belsara.Utilitys.XmlTools
Namespace CommonDataObjects
Public Class RegisteredCompanyCollection
    Inherits Belsara.BaseCollections.DataCountKeyCollectionBase(Of RegisteredCompanyCollection, RegisteredCompany)
    ''' <summary>
    ''' The document argument is not read, so the base class's implicit parameterless setup does all
    ''' the work.
    ''' </summary>
    Sub New(ByVal document As CommonData)
    End Sub
    Private Const _maxRecordOfType As Integer = 30
    ReadOnly Property MaxRecordOfType() As Integer
        Get
            Return _maxRecordOfType
        End Get
    End Property
End Class
Public Class RegisteredCompany
    Inherits Belsara.BaseCollections.DataCountKeyObjectItemBase(Of RegisteredCompanyCollection, RegisteredCompany)
    Sub New(ByVal ownerCollection As RegisteredCompanyCollection, ByVal key As Integer)
        MyBase.New(ownerCollection, key)
    End Sub

#Region "Types enumration"
    ''' <summary>
    ''' Only 1 to 7 are distinct; every later member repeats one of them. Kanri, 代表建設業者, Parts5 and
    ''' KanriGitsujutsu2 all equal 5 and compare equal to 工事監理者. Enum.ToString on such a value may
    ''' return any of these names, so it cannot tell aliases apart.
    ''' </summary>
    Public Enum ReferenceTypes
        申請者 = 1
        代理者 = 2
        建築主 = 3
        設計者 = 4
        工事監理者 = 5
        工事施工者 = 6
        依頼者 = 7
        ' 別名 (値は共通データに保存される)。申請者等の概要で同じ欄の参照ボタンが渡す番号と同じ値にして、登録した内容を参照できるようにする
        Kanri = 工事監理者
        Sekou = 工事施工者
        Ira = 依頼者
        技術者1 = 設計者
        代表建設業者 = 工事監理者
        代表建築士 = 工事施工者
        代表調査員 = 依頼者
        通信事業所 = 申請者
        複数建設業者 = 建築主
        Setsubi = 設計者
        Parts1 = 申請者
        Parts3 = 建築主
        Parts4 = 設計者
        Parts5 = 工事監理者
        Kenchikushi = 工事施工者
        Register1 = 申請者
        Register2 = 代理者
        Register3 = 建築主
        KanriGitsujutsu1 = 設計者
        KanriGitsujutsu2 = 工事監理者
        DaijinRegister1 = 依頼者
    End Enum
    Public Class CompanyStructClass
        ''' <summary>
        ''' Defaults to 0, which no ReferenceTypes member uses, so an unloaded record has a type
        ''' that matches no named slot.
        ''' </summary>
        Property Type As ReferenceTypes = 0
        Property Index As Integer = 0
        Property 会社名カナ As String = ""              ' 会社名又は代表社員名カナ
        Property 会社名 As String = ""                  ' 会社名又は代表社員名
        Property 氏名カナ As String = ""              ' 氏名カナ
        Property 氏名 As String = ""                  ' 氏名
        Property 郵便番号 As String = ""             ' 郵便番号
        Property 都道府県 As String = ""                 ' 都道府県
        Property 市区郡 As String = ""
        Property 区町村 As String = ""               ' 区町村
        Property 番地 As String = ""                  ' 番地
        Property 電話番号 As String = ""               ' 電話番号
        Property 建築士資格 As String = ""         ' 建築士資格の種類
        Property 建築士登録 As String = ""
        Property 建築士登録番号 As String = ""
        Property 事務所資格 As String = ""         ' 建築士事務所資格の種類
        Property 事務所登録 As String = ""        ' 建築士事務所登録都道府県
        Property 事務所登録番号 As String = ""     ' 建築士事務所登録番号
        Property 許可登録 As String = ""        ' 建設業許可都道府県
        Property 許可登録番号 As String = ""     ' 建設業許可登録番号
    End Class
#End Region

#Region "isnew false時に上書きするが、ここでカスタマイズすることも可能"
    ''' <summary>
    ''' Created up front so LoadXml can write into it directly. Assigning Nothing through the setter
    ''' would make LoadXml and AppendXml throw NullReferenceException on their first field.
    ''' </summary>
    Private _CompanyData As New CompanyStructClass
    Property CompanyData As CompanyStructClass
        Get
            Return _CompanyData
        End Get
        Set(value As CompanyStructClass)
            ' Keeps the reference given, not a copy, so a CompanyStructClass shared by two records
            ' is changed for both by a later LoadXml on either.
            _CompanyData = value
        End Set
    End Property
#End Region

    Public Overrides Sub LoadXml(ByVal parent As System.Xml.XmlElement)
        MyBase.LoadXml(parent)
        ' Attribute text is converted implicitly to ReferenceTypes here and to Integer on the next
        ' line, which compiles only with Option Strict Off. Text that is not a number, such as a
        ' member name, makes the conversion throw InvalidCastException.
        _CompanyData.Type = GetAttributeValueString(parent, "Type")
        _CompanyData.Index = GetAttributeValueString(parent, "Index")
        _CompanyData.会社名カナ = GetAttributeValueString(parent, "companyKana")
        _CompanyData.会社名 = GetAttributeValueString(parent, "company")
        _CompanyData.氏名カナ = GetAttributeValueString(parent, "nameKana")
        _CompanyData.氏名 = GetAttributeValueString(parent, "name")
        _CompanyData.郵便番号 = GetAttributeValueString(parent, "postal")
        _CompanyData.都道府県 = GetAttributeValueString(parent, "pref")
        _CompanyData.市区郡 = GetAttributeValueString(parent, "city")
        _CompanyData.区町村 = GetAttributeValueString(parent, "town")
        _CompanyData.番地 = GetAttributeValueString(parent, "number")
        _CompanyData.電話番号 = GetAttributeValueString(parent, "telephone")
        _CompanyData.建築士資格 = GetAttributeValueString(parent, "architectLicense")
        _CompanyData.建築士登録 = GetAttributeValueString(parent, "architectDestination")
        _CompanyData.建築士登録番号 = GetAttributeValueString(parent, "architectNumber")
        _CompanyData.事務所資格 = GetAttributeValueString(parent, "officeLicense")
        _CompanyData.事務所登録 = GetAttributeValueString(parent, "officeDestination")
        _CompanyData.事務所登録番号 = GetAttributeValueString(parent, "officeNumber")
        _CompanyData.許可登録 = GetAttributeValueString(parent, "permitDestination")
        _CompanyData.許可登録番号 = GetAttributeValueString(parent, "permitNumber")
    End Sub
    ''' <summary>
    ''' Writes the names LoadXml reads, with Type and Index capitalized, unlike
    ''' AuthorizedBookNumber's lowercase names. XML attribute names are case-sensitive, so renaming
    ''' on one side only leaves that field unread.
    ''' </summary>
    Public Overrides Sub AppendXml(ByVal parent As System.Xml.XmlElement)
        MyBase.AppendXml(parent)
        AppendAttribute(parent, "Type", _CompanyData.Type)
        AppendAttribute(parent, "Index", _CompanyData.Index)
        AppendAttribute(parent, "companyKana", _CompanyData.会社名カナ)
        AppendAttribute(parent, "company", _CompanyData.会社名)
        AppendAttribute(parent, "nameKana", _CompanyData.氏名カナ)
        AppendAttribute(parent, "name", _CompanyData.氏名)
        AppendAttribute(parent, "postal", _CompanyData.郵便番号)
        AppendAttribute(parent, "pref", _CompanyData.都道府県)
        AppendAttribute(parent, "city", _CompanyData.市区郡)
        AppendAttribute(parent, "town", _CompanyData.区町村)
        AppendAttribute(parent, "number", _CompanyData.番地)
        AppendAttribute(parent, "telephone", _CompanyData.電話番号)
        AppendAttribute(parent, "architectLicense", _CompanyData.建築士資格)
        AppendAttribute(parent, "architectDestination", _CompanyData.建築士登録)
        AppendAttribute(parent, "architectNumber", _CompanyData.建築士登録番号)
        AppendAttribute(parent, "officeLicense", _CompanyData.事務所資格)
        AppendAttribute(parent, "officeDestination", _CompanyData.事務所登録)
        AppendAttribute(parent, "officeNumber", _CompanyData.事務所登録番号)
        AppendAttribute(parent, "permitDestination", _CompanyData.許可登録)
        AppendAttribute(parent, "permitNumber", _CompanyData.許可登録番号)
    End Sub

End Class
End Namespace
