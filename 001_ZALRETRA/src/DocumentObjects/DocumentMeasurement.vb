' Stores and clears the measurement values of a document. The class is a thin wrapper over
' SimpleDocumentBase that accepts only DocumentMeasurementKeys and hands every read and write to
' BaseGetValue, BaseGetIntValue, BaseGetBoolValue or BaseSetValue. ResetMeasurement links it to a
' DocumentIndication that the caller passes in. It blanks one indication entry, then uses this
' class's own SetValue to clear the measurement keys that share that entry's item number. The two
' objects hold no shared state here, so each new indication item needs its own Case for its
' measurement keys to be cleared.
Namespace DocumentObjects
''' <summary>
''' Adds no fields of its own, so every value read or written here is kept by the base class for the
''' Document given to the constructor.
''' </summary>
Public Class DocumentMeasurement
    Inherits SimpleDocumentBase

    Public Sub New(document As Document)
        MyBase.New(document)
        ' Both properties belong to the base class and are set at construction for every instance;
        ' the display key comes from WorkPageKeys in the ZALRETRA namespace, not from this one.
        UseDescription = False
        DisplayItemKey = ZALRETRA.WorkPageKeys.等級評価方法
    End Sub

    '**********************************************************
    ' Methods implementing DacumentMeasurement
    '**********************************************************
    Public Function GetValue(key As DocumentMeasurementKeys) As String
        ' The enum parameter restricts callers to measurement keys; the lookup, and the result for
        ' a key that was never set, are decided by BaseGetValue.
        Return BaseGetValue(key)
    End Function

    '**********************************************************
    ' Methods implementing DacumentMeasurement
    '**********************************************************
    Public Function GetIntValue(key As DocumentMeasurementKeys) As Integer
        ' Turning the stored text into an Integer is left to BaseGetIntValue. ResetMeasurement
        ' writes -1 into 等級 keys, so callers should treat that value as the cleared state of a 等級
        ' key.
        Return BaseGetIntValue(key)
    End Function

    '**********************************************************
    ' Methods implementing DacumentMeasurement
    '**********************************************************
    Public Function GetBoolValue(key As DocumentMeasurementKeys) As Boolean
        ' Interpreting the stored text as a Boolean is done entirely by BaseGetBoolValue.
        Return BaseGetBoolValue(key)
    End Function

    '**********************************************************
    ' Methods implementing DacumentMeasurement
    '**********************************************************
    Public Sub SetValue(key As DocumentMeasurementKeys, value As String)
        ' This is the only write path: every clear in ResetMeasurement goes through here, so
        ' changing it also changes how a reset is stored.
        BaseSetValue(key, value)
    End Sub

    '**********************************************************
    ' Methods resetting DacumentMeasurement
    '**********************************************************
    Public Sub ResetMeasurement(target As DocumentIndication, targetKey As DocumentIndicationKeys)
        ' The indication entry is blanked first, for any targetKey. A key with no matching Case
        ' below still loses its indication value, while all measurement keys stay as they were.
        target.SetValue(targetKey, "")
        ' Each Case clears the group whose suffix matches the item number in targetKey. For
        ' example, 性能表示項目2_3 clears 等級2_3, 評価方法2_3, 認定書番号2_3_1 and 認定書番号2_3_2. Groups differ in
        ' size, so each Case must list exactly the keys of its own item.
        Select Case targetKey
            Case DocumentIndicationKeys.性能表示項目1_1
                ' SetValue takes a String, so the Integer -1 reaches the base as the text "-1"
                ' through implicit conversion. 等級 keys are set to -1, while 評価方法 and 認定書番号 keys
                ' are set to an empty string.
                SetValue(DocumentMeasurementKeys.等級1_1, -1)
                SetValue(DocumentMeasurementKeys.評価方法1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_1_2, "")
            Case DocumentIndicationKeys.性能表示項目1_2
                SetValue(DocumentMeasurementKeys.等級1_2, -1)
                SetValue(DocumentMeasurementKeys.評価方法1_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_2_2, "")
            Case DocumentIndicationKeys.性能表示項目1_3
                SetValue(DocumentMeasurementKeys.等級1_3, -1)
                SetValue(DocumentMeasurementKeys.評価方法1_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_3_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_3_2, "")
            Case DocumentIndicationKeys.性能表示項目1_4
                SetValue(DocumentMeasurementKeys.等級1_4, -1)
                SetValue(DocumentMeasurementKeys.評価方法1_4, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_4_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_4_2, "")
            Case DocumentIndicationKeys.性能表示項目1_5
                SetValue(DocumentMeasurementKeys.等級1_5, -1)
                SetValue(DocumentMeasurementKeys.評価方法1_5, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_5_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_5_2, "")
            Case DocumentIndicationKeys.性能表示項目1_6
                ' Items 1_6 and 1_7 reset no 等級 key; only the 評価方法 key and two 認定書番号 keys are
                ' cleared.
                SetValue(DocumentMeasurementKeys.評価方法1_6, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_6_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_6_2, "")
            Case DocumentIndicationKeys.性能表示項目1_7
                SetValue(DocumentMeasurementKeys.評価方法1_7, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_7_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号1_7_2, "")
            Case DocumentIndicationKeys.性能表示項目2_1
                ' Items 2_1 through 2_7 all follow the common shape: one 等級 key set to -1, one
                ' 評価方法 key and two 認定書番号 keys emptied.
                SetValue(DocumentMeasurementKeys.等級2_1, -1)
                SetValue(DocumentMeasurementKeys.評価方法2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_1_2, "")
            Case DocumentIndicationKeys.性能表示項目2_2
                SetValue(DocumentMeasurementKeys.等級2_2, -1)
                SetValue(DocumentMeasurementKeys.評価方法2_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_2_2, "")
            Case DocumentIndicationKeys.性能表示項目2_3
                SetValue(DocumentMeasurementKeys.等級2_3, -1)
                SetValue(DocumentMeasurementKeys.評価方法2_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_3_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_3_2, "")
            Case DocumentIndicationKeys.性能表示項目2_4
                SetValue(DocumentMeasurementKeys.等級2_4, -1)
                SetValue(DocumentMeasurementKeys.評価方法2_4, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_4_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_4_2, "")
            Case DocumentIndicationKeys.性能表示項目2_5
                SetValue(DocumentMeasurementKeys.等級2_5, -1)
                SetValue(DocumentMeasurementKeys.評価方法2_5, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_5_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_5_2, "")
            Case DocumentIndicationKeys.性能表示項目2_6
                SetValue(DocumentMeasurementKeys.等級2_6, -1)
                SetValue(DocumentMeasurementKeys.評価方法2_6, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_6_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_6_2, "")
            Case DocumentIndicationKeys.性能表示項目2_7
                SetValue(DocumentMeasurementKeys.等級2_7, -1)
                SetValue(DocumentMeasurementKeys.評価方法2_7, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_7_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号2_7_2, "")
            Case DocumentIndicationKeys.性能表示項目3_1
                SetValue(DocumentMeasurementKeys.等級3_1, -1)
                SetValue(DocumentMeasurementKeys.評価方法3_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号3_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号3_1_2, "")
                ' Item 3_1 has four 認定書番号 keys instead of the usual two, so all four must be
                ' listed or the last two would survive a reset.
                SetValue(DocumentMeasurementKeys.認定書番号3_1_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号3_1_4, "")
            Case DocumentIndicationKeys.性能表示項目4_1
                ' Items 4_1 to 4_3 return to the common shape of one 等級, one 評価方法 and two 認定書番号
                ' keys.
                SetValue(DocumentMeasurementKeys.等級4_1, -1)
                SetValue(DocumentMeasurementKeys.評価方法4_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号4_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号4_1_2, "")
            Case DocumentIndicationKeys.性能表示項目4_2
                SetValue(DocumentMeasurementKeys.等級4_2, -1)
                SetValue(DocumentMeasurementKeys.評価方法4_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号4_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号4_2_2, "")
            Case DocumentIndicationKeys.性能表示項目4_3
                SetValue(DocumentMeasurementKeys.等級4_3, -1)
                SetValue(DocumentMeasurementKeys.評価方法4_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号4_3_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号4_3_2, "")
            Case DocumentIndicationKeys.性能表示項目5_1
                SetValue(DocumentMeasurementKeys.等級5_1, -1)
                SetValue(DocumentMeasurementKeys.評価方法5_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_1_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_1_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_1_4, "")
                ' Items 5_1 and 5_2 each clear eight numbered 認定書番号 keys, numbered 1 to 8,
                ' alongside their single 等級 and 評価方法 keys.
                SetValue(DocumentMeasurementKeys.認定書番号5_1_5, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_1_6, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_1_7, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_1_8, "")
            Case DocumentIndicationKeys.性能表示項目5_2
                SetValue(DocumentMeasurementKeys.等級5_2, -1)
                SetValue(DocumentMeasurementKeys.評価方法5_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_4, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_5, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_6, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_7, "")
                SetValue(DocumentMeasurementKeys.認定書番号5_2_8, "")
            Case DocumentIndicationKeys.性能表示項目6_1
                ' Item 6_1 has two 等級 keys, with suffixes n and t, and both are set to -1.
                SetValue(DocumentMeasurementKeys.等級6_1n, -1)
                SetValue(DocumentMeasurementKeys.等級6_1t, -1)
                SetValue(DocumentMeasurementKeys.評価方法6_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号6_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号6_1_2, "")
            Case DocumentIndicationKeys.性能表示項目6_2
                ' Items 6_2, 7_1 and 7_2 have no 等級 key in this reset, so only text fields are
                ' emptied.
                SetValue(DocumentMeasurementKeys.評価方法6_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号6_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号6_2_2, "")
            Case DocumentIndicationKeys.性能表示項目7_1
                SetValue(DocumentMeasurementKeys.評価方法7_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号7_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号7_1_2, "")
            Case DocumentIndicationKeys.性能表示項目7_2
                SetValue(DocumentMeasurementKeys.評価方法7_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号7_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号7_2_2, "")
            Case DocumentIndicationKeys.性能表示項目8_1
                ' Items 8_1 to 8_3 use the common four-key shape.
                SetValue(DocumentMeasurementKeys.等級8_1, -1)
                SetValue(DocumentMeasurementKeys.評価方法8_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_1_2, "")
            Case DocumentIndicationKeys.性能表示項目8_2
                SetValue(DocumentMeasurementKeys.等級8_2, -1)
                SetValue(DocumentMeasurementKeys.評価方法8_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_2_2, "")
            Case DocumentIndicationKeys.性能表示項目8_3
                SetValue(DocumentMeasurementKeys.等級8_3, -1)
                SetValue(DocumentMeasurementKeys.評価方法8_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_3_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_3_2, "")
            Case DocumentIndicationKeys.性能表示項目8_4
                SetValue(DocumentMeasurementKeys.評価方法8_4, "")
                ' Item 8_4 resets four 等級 keys with suffixes n, e, s and w, and eight 認定書番号 keys;
                ' here the 評価方法 key is cleared before the 等級 keys rather than after.
                SetValue(DocumentMeasurementKeys.等級8_4n, -1)
                SetValue(DocumentMeasurementKeys.等級8_4e, -1)
                SetValue(DocumentMeasurementKeys.等級8_4s, -1)
                SetValue(DocumentMeasurementKeys.等級8_4w, -1)
                SetValue(DocumentMeasurementKeys.認定書番号8_4_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_4_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_4_3, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_4_4, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_4_5, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_4_6, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_4_7, "")
                SetValue(DocumentMeasurementKeys.認定書番号8_4_8, "")
            Case DocumentIndicationKeys.性能表示項目9_1
                ' Items 9_1 and 9_2 follow the common shape again, with one 等級 key set to -1.
                SetValue(DocumentMeasurementKeys.等級9_1, -1)
                SetValue(DocumentMeasurementKeys.評価方法9_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号9_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号9_1_2, "")
            Case DocumentIndicationKeys.性能表示項目9_2
                SetValue(DocumentMeasurementKeys.等級9_2, -1)
                SetValue(DocumentMeasurementKeys.評価方法9_2, "")
                SetValue(DocumentMeasurementKeys.認定書番号9_2_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号9_2_2, "")
            Case DocumentIndicationKeys.性能表示項目10_1
                ' Item 10_1 is the last Case and has no 等級 key. Any targetKey not listed leaves
                ' the Select without changing a measurement value.
                SetValue(DocumentMeasurementKeys.評価方法10_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号10_1_1, "")
                SetValue(DocumentMeasurementKeys.認定書番号10_1_2, "")

        End Select
    End Sub

End Class
End Namespace
