''' <summary>
''' Uploads an export file through a web service in blocks. The Shared Export drives the steps a
''' derived class implements: GetInstData (check the transmittal), Open, SendBlock for every block
''' but the last, Close with the last block, and Cancel when the worker is asked to stop.
''' </summary>
Public MustInherit Class classWebServiceExport

    ''' <summary>
    ''' The outcome of a step. code is the server's status code; "203" means cancelled.
    ''' </summary>
    Public Class ExportResult
        Public success As Boolean
        Public message As String = ""
        Public code As String = ""
    End Class

    Protected filename As String = ""
    Protected datFilePath As String = ""
    ''' <summary>Bytes per block; GetInstData may change it before Open.</summary>
    Protected blockSize As Integer = 40960
    ''' <summary>The block being sent, as long as the bytes read (the last one is short).</summary>
    Protected buffer As Byte()
    Protected rid As String = ""
    Protected agency As String = ""
    Protected name As String = ""
    Protected taxID As String = ""
    Protected year As Integer

    Protected MustOverride Function GetInstData() As ExportResult
    Protected MustOverride Function Open() As ExportResult
    Protected MustOverride Function SendBlock() As ExportResult
    Protected MustOverride Function Close() As ExportResult
    Protected MustOverride Function Cancel() As ExportResult

    ''' <summary>
    ''' Sends datFilePath through exporter and returns the first failed step's result, Cancel's
    ''' result when cancelled, or Close's result. Progress: 20 once the transmittal is accepted,
    ''' 21 to 99 while blocks go, 100 when done.
    ''' </summary>
    Public Shared Function Export(ByVal exporter As classWebServiceExport, ByVal datFilePath As String, ByVal worker As System.ComponentModel.BackgroundWorker) As ExportResult
        exporter.datFilePath = datFilePath
        Dim result As ExportResult = exporter.GetInstData()
        If Not result.success Then Return result
        worker.ReportProgress(20)
        result = exporter.Open()
        If Not result.success Then Return result

        Using reader As New BinaryReader(File.OpenRead(datFilePath))
            Dim blocks As Long = Math.Max(1, (reader.BaseStream.Length + exporter.blockSize - 1) \ exporter.blockSize)
            For block As Long = 1 To blocks
                If worker.CancellationPending Then Return exporter.Cancel()
                exporter.buffer = reader.ReadBytes(exporter.blockSize)
                If block < blocks Then result = exporter.SendBlock() Else result = exporter.Close()
                If Not result.success Then Return result
                worker.ReportProgress(CInt(21 + 78 * block \ blocks))
            Next
        End Using
        worker.ReportProgress(100)
        Return result
    End Function

End Class
