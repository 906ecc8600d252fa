''' <summary>
''' Adds no code of its own, like data2: Label1 to Label84 hold the script code of the step that
''' Base shows in the label of the same number, or "Non inscrit" while that slot is free.
''' </summary>
Public Class Data1

End Class
