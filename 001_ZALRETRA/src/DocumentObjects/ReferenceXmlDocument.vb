' Reads a submitted XML document into the current Document by looking at the root element's name
' and passing each known child element to a handler method. ReferDocument must run first, because
' it stores the target document and the root-name flags that every helper reads. For the
' evaluation roots, shinsei returns a gyomu code that decides whether the later jikohyouka element
' is processed. Option Compare Text makes the string matches on element names and inner text
' case-insensitive.
Option Compare Text

Imports System.Xml

Namespace DocumentObjects
    Partial Public Class ReferenceXmlDocument
        Protected _root As ZALRETRA.Root = Nothing
        ''' <summary>
        ''' Replaced on every ReferDocument call; the helper methods write the parsed values into
        ''' its Properties.
        ''' </summary>
        Protected _document As Document = Nothing

        ''' <summary>
        ''' Set from the root element name on each ReferDocument call and read later by helpers such
        ''' as shinsei to choose handlers.
        ''' </summary>
        Private isDesign As Boolean = False
        Private isConstruction As Boolean = False
        Private isLongTerm As Boolean = False
        Private isModify As Boolean = False

        Public Sub New(ByVal root As ZALRETRA.Root)
            _root = root
        End Sub

        Public Function ReferDocument(ByVal document As Document, ByVal version As String, ByVal xmlDocument As XmlDocument) As Boolean
            _document = document
            Dim gyomu As Integer = 0
            Dim errors As List(Of String) = New List(Of String)

            ' Each flag is a separate substring test, so one root can set several:
            ' "seino_hyoka_henkousekkei" sets isDesign and isModify, and "henkou_gijyutu_shinsa"
            ' sets isLongTerm and isModify.
            isDesign = InStr(xmlDocument.DocumentElement.Name, "sekkei", CompareMethod.Text) > 0
            isConstruction = InStr(xmlDocument.DocumentElement.Name, "kensetsu", CompareMethod.Text) > 0
            isLongTerm = InStr(xmlDocument.DocumentElement.Name, "shinsa", CompareMethod.Text) > 0
            isModify = InStr(xmlDocument.DocumentElement.Name, "henkou", CompareMethod.Text) > 0

            Select Case xmlDocument.DocumentElement.Name
                Case "seino_hyoka_sekkei", "seino_hyoka_henkousekkei", "seino_hyoka_kensetsu", "seino_hyoka_henkoukensetsu",
                     "seino_hyoka_heiyou_sekkei", "seino_hyoka_heiyou_henkousekkei", "seino_hyoka_heiyou_kensetsu", "seino_hyoka_heiyou_henkoukensetsu"
                    For Each chNode As XmlElement In xmlDocument.DocumentElement.ChildNodes
                        Select Case chNode.Name
                            Case "shinsei"
                                ' gyomu keeps the value from the latest shinsei, so a jikohyouka
                                ' that comes before any shinsei, or after one that yielded
                                ' something other than 1, is skipped.
                                gyomu = shinsei(chNode)
                            Case "jikohyouka"
                                If gyomu = 1 Then
                                    jikohyouka(chNode)
                                End If
                        End Select
                    Next
                Case "gijyutu_shinsa", "henkou_gijyutu_shinsa"
                    For Each chNode As XmlElement In xmlDocument.DocumentElement.ChildNodes
                        Select Case chNode.Name
                            Case "basic_info"
                                basic_info(chNode)
                            Case "iraisyo"
                                ' The property value on the target document picks between the two
                                ' iraisyo handlers.
                                If _document.Properties.IsOnAndAfterH28_0401 Then
                                    iraisyo_h28_4(chNode)
                                Else
                                    iraisyo(chNode)
                                End If
                            Case "nintei"
                                nintei(chNode)
                        End Select
                    Next
                Case "bels"
                    For Each chNode As XmlElement In xmlDocument.DocumentElement.ChildNodes
                        If chNode.Name = "shinsei" Then
                            belsshinsei(chNode)
                        End If
                    Next
            End Select

            Return errors.Count = 0
        End Function

        ''' <summary>
        ''' gyomu starts at 0 and is passed to each child in document order, so children that come
        ''' before basic_info get 0 and later ones get the value basic_info returned.
        ''' </summary>
        Private Function shinsei(ByVal categoryNode As XmlElement) As Integer
            Dim gyomu As Integer = 0
            For Each chNode As XmlElement In categoryNode.ChildNodes
                Select Case chNode.Name
                    Case "basic_info"
                        gyomu = shinsei_basic_info(gyomu, chNode)
                    Case "shinsei_gaiyou"
                        shinsei_gaiyou(gyomu, chNode)
                    Case "kenchiku"
                        shinsei_kenchiku(gyomu, chNode)
                    Case "shinsei_kouji"
                        shinsei_kouji(gyomu, chNode)
                    Case "jyuko_jyouhou"
                        ' Each of the eight evaluation root names contains exactly one of "sekkei"
                        ' and "kensetsu", so only one of these two handlers runs for a given node.
                        If isDesign Then
                            shinsei_jyuko_jyouhou_Design(gyomu, chNode)
                        End If
                        If isConstruction Then
                            shinsei_jyuko_jyouhou_Construction(gyomu, chNode)
                        End If
                    Case "ekijyouka"
                        If isDesign Then
                            shinsei_ekijyouka_Design(gyomu, chNode)
                        End If
                        If isConstruction Then
                            shinsei_ekijyouka_Construction(gyomu, chNode)
                        End If
                End Select
            Next
            Return gyomu
        End Function

        ''' <summary>
        ''' Returns the incoming gyomu unchanged when there is no gyomu child. A ken value other
        ''' than "1" or "2" leaves ConstructionMethod as it was.
        ''' </summary>
        Private Function shinsei_basic_info(ByVal gyomu As Integer, ByVal dataNode As XmlElement) As Integer
            For Each chNode As XmlElement In dataNode.ChildNodes
                Select Case chNode.Name
                    Case "ken"
                        Select Case chNode.InnerText
                            Case "1"
                                _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅
                            Case "2"
                                _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅
                        End Select
                    Case "gyomu"
                        ' A non-numeric value gives 0. A numeric one is rounded by CInt, so "1.5"
                        ' becomes 2, which would then not enable jikohyouka.
                        gyomu = If(IsNumeric(chNode.InnerText), CInt(chNode.InnerText), 0)
                    Case "t_name"
                        _document.Properties.SubjectName = chNode.InnerText
                End Select
            Next
            Return gyomu
        End Function

    End Class
End Namespace
