''' <summary>
''' The report that PrintOut.印刷処理 prints, as 印刷指示.Type (PrintOut.vb takes Case 3 for the shift list).
''' </summary>
Public Enum 印刷種類 As Short
    勤務区分_設定 = 3
End Enum
