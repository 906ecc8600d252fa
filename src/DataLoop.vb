''' <summary>
''' Adds no code of its own, like Data1: Label1 to Label30 hold the code of the loop step that
''' DoLoop shows in the label of the same number.
''' </summary>
Public Class DataLoop

End Class
