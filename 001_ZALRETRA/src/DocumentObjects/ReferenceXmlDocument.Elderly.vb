' Reads the rank elements under one data node and writes each recognised code into the document's
' measurement store; unrecognised codes and element names have no effect.
Option Compare Text

Imports System.Xml

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

    ''' <summary>
    ''' Every child of dataNode must be an element, because the loop casts each child to XmlElement;
    ''' if a rank element repeats, its last valid value wins.
    ''' </summary>
    Private Sub jikohyouka_koureisya(ByVal dataNode As XmlElement)
        Dim fugougo As String

        For Each dNode As XmlElement In dataNode.ChildNodes
            Select Case dNode.Name
                ' Option Compare Text makes these name matches case-insensitive, so "rank9_1" also
                ' matches; only the digits 1 to 5 are stored, unchanged.
                Case "RANK9_1", "kourei9-1"
                    fugougo = dNode.InnerText
                    If fugougo = "5" Then
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_1, CStr(5))
                    ElseIf fugougo = "4" Then
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_1, CStr(4))
                    ElseIf fugougo = "3" Then
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_1, CStr(3))
                    ElseIf fugougo = "2" Then
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_1, CStr(2))
                    ElseIf fugougo = "1" Then
                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_1, CStr(1))
                    End If
                Case "RANK9_2"
                    fugougo = dNode.InnerText
                    ' Surrounding whitespace, such as " 3", matches no case and sets nothing.
                    Select Case fugougo
                        Case "5"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, CStr(5))
                        Case "4"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, CStr(4))
                        Case "3"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, CStr(3))
                        Case "2"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, CStr(2))
                        Case "1"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, CStr(1))
                        ' Code 0 is mapped to 91, so an InnerText of "0" sets 等級9_2 to "91".
                        Case "0"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, CStr(91))
                    End Select

            End Select
        Next
    End Sub
End Class
End Namespace
