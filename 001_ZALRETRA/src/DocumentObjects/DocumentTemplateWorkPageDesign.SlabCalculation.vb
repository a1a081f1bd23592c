' Works out slab-correction values on this design document, reading and writing fields by key and
' reporting whether any stored value was altered. Every write goes through valueChange, which sets
' a field only when its text differs and returns True on a write; the calculations OR these flags
' into one result. calc換算スラブ厚 fills a correction value and a base from getHoseiValue, then, for
' one to four bound edges, derives δlA and hr from h2' and h1. calc相当スラブ厚 combines two fields into
' a third.
Option Compare Text


Imports ZALRETRA.ClientLibrary
Imports Belsara.Utilitys
Imports ExcelElements

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
  Inherits SimpleDocumentBase

#Region "構造"
  Private Enum FloorStructs
    none = 0
    均質単板スラブ
    ボイドスラブ
  End Enum

  Private Enum BindSides
    none = -1
    端部拘束0辺 = 0
    端部拘束1辺
    端部拘束2辺
    端部拘束3辺
    端部拘束4辺
  End Enum
#End Region

#Region "スラブ補正の計算"
  ''' <summary>
  ''' 均質単板スラブとボイドスラブの処理部分をまとめたもの
  ''' </summary>
  ''' <param name="type"></param>
  ''' <param name="sKey">h2'</param>
  ''' <param name="side">拘束辺</param>
  ''' <param name="bKey">b値</param>
  ''' <param name="h1Key">h1</param>
  ''' <param name="dLAKey">δlA</param>
  ''' <param name="hrKey">hr</param>
  ''' <param name="rankKey">スラブ補正表ランク</param>
  ''' <param name="dLKey">δl</param>
  ''' <param name="add">追加補正値</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function calc換算スラブ厚(ByVal type As FloorStructs, _
    ByVal sKey As DocumentDesignKeys, _
    ByVal side As BindSides, _
    ByVal bKey As DocumentDesignKeys, _
    ByVal h1Key As DocumentDesignKeys, _
    ByVal dLAKey As DocumentDesignKeys, _
    ByVal hrKey As DocumentDesignKeys, _
    ByVal rankKey As DocumentDesignKeys, _
    ByVal dLKey As DocumentDesignKeys, _
    ByVal add As Decimal _
  ) As String
    Dim change As Boolean = False
    Dim thisChange As Boolean = False
    Dim strValue = ""

    ' An add of 5 is stored as "+5"; any other value is stored as its plain text, so 0 gives "0".
    thisChange = valueChange(dLKey, If(add = 5, "+5", add.ToString))
    ' Once any write has happened, change stays True whatever later writes report.
    change = If(thisChange, thisChange, change)

    Dim valueBase = getHoseiValue(type, side)
    ' A base of 0 is shown as a dash rather than the number.
    thisChange = valueChange(bKey, If(valueBase = 0, "－", valueBase.ToString))
    change = If(thisChange, thisChange, change)

    Select Case side
      Case BindSides.端部拘束0辺
        ' With no bound edges only hr is set to a dash; δlA is left as it was.
        thisChange = valueChange(hrKey, "－")
        change = If(thisChange, thisChange, change)
      Case BindSides.端部拘束1辺, BindSides.端部拘束2辺, BindSides.端部拘束3辺, BindSides.端部拘束4辺
        ' For FloorStructs.none nothing further is written.
        If type <> FloorStructs.none Then
          strValue = GetValue(sKey)
          ' A blank or non-numeric h2' counts as 0, which clears δlA and hr below, since the
          ' logarithm needs a positive value.
          If strValue.Length = 0 OrElse IsNumeric(strValue) = False Then
            strValue = "0"
          End If
          If ConvertValue.ToDecimal(strValue) <= 0 Then
            thisChange = valueChange(dLAKey, "")
            change = If(thisChange, thisChange, change)
            thisChange = valueChange(hrKey, "")
            change = If(thisChange, thisChange, change)
          Else
          ' δlA = 10^(-(5.4·log10(h2') + base)/40); with h2' 10 and base 0 this is 10^-0.135,
          ' about 0.7328.
          Dim dlAValue As Decimal = CDec(10 ^ (-(5.4 * Math.Log10(ConvertValue.ToDecimal(strValue)) + valueBase) / 40))
          thisChange = valueChange(dLAKey, ConvertValue.RoundUp(dlAValue, 8))
          change = If(thisChange, thisChange, change)

          ' hr is h1 times δlA, rounded up to two places; h1 of 200 gives about 146.56.
          Dim hrValue = (ConvertValue.ToDecimal(GetValue(h1Key)) * dlAValue)
          thisChange = valueChange(hrKey, ConvertValue.RoundUp(hrValue, 2).ToString)
          change = If(thisChange, thisChange, change)
          End If
        End If
      ' Covers BindSides.none and any other value: both δlA and hr are cleared.
      Case Else
        thisChange = valueChange(dLAKey, "")
        change = If(thisChange, thisChange, change)
        thisChange = valueChange(hrKey, "")
        change = If(thisChange, thisChange, change)
    End Select

    Return change
  End Function
#End Region

  Private Class ApplicantStructureClass
    Public Property CompanyKana As String = ""
    Public Property CompanyName As String = ""
    Public Property PersonKana As String = ""
    Public Property PersonName As String = ""
    Public Property ZipCode As String = ""
    Public Property Address1 As String = ""
    Public Property Address2 As String = ""
    Public Property Telephone As String = ""
  End Class

  ''' <summary>
  ''' 相当スラブ厚計算
  ''' </summary>
  ''' <param name="val1Key"></param>
  ''' <param name="val2Key"></param>
  ''' <param name="resKey"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function calc相当スラブ厚(val1Key As DocumentDesignKeys, val2Key As DocumentDesignKeys, resKey As DocumentDesignKeys) As Boolean
    Dim val1 = GetValue(val1Key)
    Dim val2 = GetValue(val2Key)

    Dim strValue As String = ""
    ' If either input is blank, the result field is cleared.
    If val1.Length = 0 OrElse val2.Length = 0 Then
      strValue = ""
    Else
      Dim cValue1 = ConvertValue.ToDecimal(val1)
      Dim cValue2 = ConvertValue.ToDecimal(val2)

      ' The result is val2 × 10^(val1/40) × 100; val1 40 and val2 0.2 give 200.
      Dim cValue As Decimal = CDec(cValue2 * 10 ^ (cValue1 / 40) * 100)
      strValue = cValue.ToString
    End If

    Return valueChange(resKey, strValue)
  End Function

  ''' <summary>
  ''' Fields that already hold newValue are not set again.
  ''' </summary>
  Private Function valueChange(ByVal accessKey As DocumentDesignKeys, ByVal newValue As String) As Boolean
    Dim change As Boolean = False
    If GetValue(accessKey) <> newValue Then
      SetValue(accessKey, newValue)
      change = True
    End If

    Return change
  End Function

End Class
End Namespace
