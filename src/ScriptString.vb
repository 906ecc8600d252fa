''' <summary>
''' Makes text typed in a dialog fit to stand between the double quotes of a string in the generated
''' script: Il dit "oui" becomes Il dit ""oui"", and a line break between a and b becomes
''' a" & vbCrLf & "b, so the string is closed, joined to vbCrLf and opened again.
''' </summary>
Module ScriptString
    Function Escape(text As String) As String
        Return Replace(Replace(text, """", """"""), vbLf, """ & vbCrLf & """)
    End Function
End Module
