' Stand-in for Windows' SAPI voice, which cannot be had here: CreateObject("sapi.spvoice") finds
' this class by its ProgId. Speak hands the text to espeak-ng and waits until it ends, as SAPI's
' Speak without flags does; where SPVOICE_WAV names a file, the speech is written there instead
' of played.
<Runtime.InteropServices.ProgId("SAPI.SpVoice")>
Public Class SpVoice
    Public Sub Speak(text As String)
        Dim wav = Environment.GetEnvironmentVariable("SPVOICE_WAV")
        Dim start As New ProcessStartInfo("espeak-ng", If(String.IsNullOrEmpty(wav), "--stdin", "--stdin -w """ & wav & """")) With {.UseShellExecute = False, .RedirectStandardInput = True}
        Using espeak = Process.Start(start)
            espeak.StandardInput.Write(text)
            espeak.StandardInput.Close()
            espeak.WaitForExit()
        End Using
    End Sub
End Class
