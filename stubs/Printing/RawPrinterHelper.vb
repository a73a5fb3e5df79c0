' Stand-in for RawPrinterHelper, the thin wrapper over the Windows print spooler's raw-print calls
' (OpenPrinter, StartDocPrinter, WritePrinter, ...). Here each job's bytes are written as one new
' file into a folder per printer name under SpoolFolder.

Public Class RawPrinterHelper

    Private Shared _spoolFolder As String
    Private Shared _jobNumber As Integer

    ''' <summary>
    ''' Folder that holds one sub-folder per printer. Set from the app config's appSettings key
    ''' "SpoolFolder" when present, else a "spool" folder beside the running program.
    ''' </summary>
    Public Shared Property SpoolFolder As String
        Get
            If _spoolFolder Is Nothing Then
                Dim configured As String = ConfigurationManager.AppSettings("SpoolFolder")
                If String.IsNullOrEmpty(configured) Then
                    configured = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
                End If
                _spoolFolder = configured
            End If
            Return _spoolFolder
        End Get
        Set(value As String)
            _spoolFolder = value
        End Set
    End Property

    ''' <summary>The folder that receives the jobs of one printer.</summary>
    Public Shared Function PrinterFolder(printerName As String) As String
        Dim name As String = If(String.IsNullOrEmpty(printerName), "Default", printerName)
        For Each c As Char In Path.GetInvalidFileNameChars()
            name = name.Replace(c, "_"c)
        Next
        Return Path.Combine(SpoolFolder, name)
    End Function

    ''' <summary>
    ''' Sends the string, as ANSI bytes, to the printer as one raw job: a new file in the printer's
    ''' folder. False when it cannot be written.
    ''' </summary>
    Public Shared Function SendStringToPrinter(printerName As String, text As String) As Boolean
        Try
            Dim bytes As Byte() = Encoding.Default.GetBytes(If(text, ""))
            Dim folder As String = PrinterFolder(printerName)
            Directory.CreateDirectory(folder)
            Dim job As Integer = Interlocked.Increment(_jobNumber)
            Dim file As String = Path.Combine(folder, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & job.ToString("D5") & ".prn")
            Using fs As New FileStream(file, FileMode.CreateNew, FileAccess.Write)
                fs.Write(bytes, 0, bytes.Length)
            End Using
            Return True
        Catch ex As IOException
            Return False
        Catch ex As UnauthorizedAccessException
            Return False
        End Try
    End Function

End Class
