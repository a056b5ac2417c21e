' Stand-in for NReco.VideoConverter (not served here): ConvertMedia runs Debian's ffmpeg.
Namespace NReco.VideoConverter
    Public Class FFMpegConverter
        Public Sub ConvertMedia(inputFile As String, outputFile As String, outputFormat As String)
            Dim info As New System.Diagnostics.ProcessStartInfo("ffmpeg", String.Format("-y -loglevel error -i ""{0}"" -f {1} ""{2}""", inputFile, outputFormat, outputFile))
            info.UseShellExecute = False
            info.RedirectStandardError = True
            Using proces As System.Diagnostics.Process = System.Diagnostics.Process.Start(info)
                Dim fouten As String = proces.StandardError.ReadToEnd()
                proces.WaitForExit()
                ' Failure raises a plain Exception holding ffmpeg's error output, whereas NReco
                ' throws FFMpegException.
                If proces.ExitCode <> 0 Then
                    Throw New Exception("ffmpeg: " & fouten)
                End If
            End Using
        End Sub
    End Class
End Namespace
