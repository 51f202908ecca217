' Stand-in for the outside CabLib cabinet-file library, which no package registry serves. It holds
' only the member that OEMizer calls and hands the extraction to Debian's cabextract.
Imports System.Diagnostics
Imports System.IO

Public Class Extract
    ''' <summary>
    ''' Extracts every file of the cabinet cabPath into targetFolder, which is created when missing.
    ''' Paths in Windows form are mapped as MONO_IOMAP maps them. A failed extraction throws with
    ''' cabextract's message.
    ''' </summary>
    Public Sub ExtractFile(ByVal cabPath As String, ByVal targetFolder As String)
        cabPath = cabPath.Replace("\", "/")
        targetFolder = targetFolder.Replace("\", "/")
        Directory.CreateDirectory(targetFolder)
        Dim info As New ProcessStartInfo("cabextract", "-q -d """ & targetFolder & """ """ & cabPath & """")
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.RedirectStandardOutput = True
        Using p As Process = Process.Start(info)
            Dim message As String = p.StandardError.ReadToEnd() & p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then
                Throw New IOException("cabextract failed on " & cabPath & ": " & message.Trim())
            End If
        End Using
    End Sub
End Class
