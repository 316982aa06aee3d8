Imports System.Configuration
Imports System.IO
Imports System.Web.Hosting

Namespace Cylaza.Mediware.CAS.SqlDataLayer

    Public Class AppSettings

        ''' <summary>
        ''' Appends strData, with the date and time, as one line to the error log file set in
        ''' web.config (ErrorLogFile). A given exception is added to the line; a given folder or file
        ''' name replaces that part of the log file's path.
        ''' </summary>
        Public Sub SaveTextToFile(ByVal strData As String, ByVal ex As Exception, ByVal strFolder As String, ByVal strFileName As String)
            Dim logFile As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("ErrorLogFile"))
            If strFolder <> "" Then logFile = Path.Combine(strFolder, Path.GetFileName(logFile))
            If strFileName <> "" Then logFile = Path.Combine(Path.GetDirectoryName(logFile), strFileName)
            If ex IsNot Nothing Then strData &= " " & ex.ToString()
            Directory.CreateDirectory(Path.GetDirectoryName(logFile))
            File.AppendAllText(logFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & strData.Replace(vbCrLf, " ").Replace(vbLf, " ") & Environment.NewLine)
        End Sub
    End Class

End Namespace
