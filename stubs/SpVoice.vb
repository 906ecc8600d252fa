''' <summary>
''' Stand-in for the Windows speech object "SAPI.SpVoice", which has no COM server here.
''' CreateObject("SAPI.spvoice") finds this class by its ProgId; Speak hands the text to espeak-ng
''' (Debian's package), which speaks it, and returns once it has been said.
''' </summary>
<System.Runtime.InteropServices.ProgId("SAPI.SpVoice")>
Public Class SpVoice
    Public Sub Speak(text As String)
        Dim info As New ProcessStartInfo("espeak-ng", "--stdin")
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        Using speaker As Process = Process.Start(info)
            speaker.StandardInput.Write(text)
            speaker.StandardInput.Close()
            speaker.WaitForExit()
        End Using
    End Sub
End Class
