''' <summary>
''' Groups five public String fields, named as two pairs plus uses.
''' </summary>
Public Structure DoublePair
    Public id1_1, id1_2, id2_1, id2_2, uses As String
End Structure
