Imports COMMON
Imports System.Security.Cryptography
Imports System.IO

Public Class classWebServiceExport
    Inherits COMMON.classWebServiceExport

    Protected ws As New CRA.CRASubmitService.DataUploadProxy
    Protected header As New CRA.CRASubmitService.WSCraHeader

    ''' <summary>
    ''' Open sets this to minus blockSize so the first increment in SendBlock yields offset 0; with
    ''' blockSize 4096 the chunks go at 0, 4096, 8192 and so on.
    ''' </summary>
    Private fileOffset As Integer 'the file offset used to ensure integrity of upload.

    Protected Shared ReadOnly key As String = "YOUR_CLIENT_KEY"

    Protected Overrides Function Cancel() As COMMON.classWebServiceExport.ExportResult
        Dim result As New COMMON.classWebServiceExport.ExportResult

        Dim response As CRA.CRASubmitService.WSResponse = New CRA.CRASubmitService.WSResponse

        response = ws.CancelDataUpload(MyBase.filename)
        If response.Success = True Then
            result.success = True
        Else
            result.success = False
        End If

        result.message = response.StatusMessage
        result.code = response.StatusCode
        Return result
    End Function

    Protected Overrides Function Close() As COMMON.classWebServiceExport.ExportResult
        Dim result As New COMMON.classWebServiceExport.ExportResult

        Dim response As New CRA.CRASubmitService.WSResponse
        Dim data As CRA.CRASubmitService.WSDataChunk = New CRA.CRASubmitService.WSDataChunk

        ' Close advances the offset like SendBlock, so it must run after the last SendBlock for
        ' the final chunk to land past the earlier ones.
        fileOffset += MyBase.blockSize

        data.FileName = MyBase.filename
        data.ChunkSize = MyBase.blockSize
        data.ChunkData = MyBase.buffer
        data.FileOffset = fileOffset
        data.LastChunk = True

        response = ws.SendDataChunk(data)
        If response.Success = True Then
            result.success = True
        Else
            result.success = False
        End If

        result.message = response.StatusMessage
        result.code = response.StatusCode
        Return result
    End Function

    Protected Overrides Function GetInstData() As COMMON.classWebServiceExport.ExportResult

        ' install the cra client key in the header.
        header.ClientKey = key
        ' The client key header rides on every later call made through ws.
        Me.ws.WSCraHeaderValue = Me.header
        Dim transmittal As New CRA.CRASubmitService.WSTransmittal
        Dim result As New COMMON.classWebServiceExport.ExportResult
        Dim response As New CRA.CRASubmitService.WSResponse

        ' get the rid, agency and year fromt the file and fill in the transmittal 

        Dim fsDatFileStream As New System.IO.FileStream(Me.datFilePath, FileMode.Open, System.IO.FileAccess.Read) ' open the file.
        Dim srDatFileReader As New System.IO.StreamReader(fsDatFileStream)
        ' The header line must be at least 266 characters, since taxID is read from 256 to 265. A
        ' shorter line or an empty file throws before any call is made.
        Dim strDatFileHeader As String

        strDatFileHeader = srDatFileReader.ReadLine() ' read the first line.
        srDatFileReader.Close()
        ' slice out the rid, agency, tax id, and name from the line.
        rid = strDatFileHeader.Substring(1, 10)
        agency = strDatFileHeader.Substring(11, 1)
        Dim y As String = strDatFileHeader.Substring(25, 4)
        ' A year that does not parse leaves Me.year at 0, and 0 is what goes to the server.
        Integer.TryParse(y, Me.year)
        taxID = strDatFileHeader.Substring(256, 10)
        Me.name = strDatFileHeader.Substring(29, 30)

        ' see if the transmital id checks out.
        transmittal.RespondentID = Me.rid
        transmittal.AgencyCode = Me.agency
        transmittal.ActivityYear = Me.year
        transmittal.Name = Me.name
        transmittal.FedTaxID = Me.taxID
        ' 180000 ms is three minutes, and it stays set for every later call on this proxy.
        Me.ws.Timeout = 180000
        response = Me.ws.ValidateTransmittal(transmittal)


        'The websever parses the data every byte of input is processed twice on the server.  
        'This is an atempt to scale down the input to the server so we can meet the timeout limit.  No idea what
        'the underlying problem is.
        blockSize = blockSize / 10

        ' this message will tell us whether we can go ahead with the process... ie validated the transmittal.
        If response.Success = True Then
            ' The server-assigned name replaces the local one and is what Open, SendBlock, Close
            ' and Cancel send.
            Me.filename = response.FileName
            result.success = True
        Else
            result.success = False
        End If

        result.message = response.StatusMessage
        result.code = response.StatusCode
        Return result
    End Function

    Protected Overrides Function Open() As COMMON.classWebServiceExport.ExportResult

        Dim result As New COMMON.classWebServiceExport.ExportResult
        Dim response As New CRA.CRASubmitService.WSResponse
        Dim init As New CRA.CRASubmitService.WSInitData
        Dim md5Provider As System.Security.Cryptography.MD5CryptoServiceProvider = New MD5CryptoServiceProvider

        ' init with offsets in the filename
        Me.fileOffset = MyBase.blockSize * -1
        Dim hash As Byte()
        Dim size As Integer = FileLen(Me.datFilePath)  ' get the file size
        Dim file As New FileStream(Me.datFilePath, FileMode.Open, FileAccess.Read)
        file.Seek(0, SeekOrigin.Begin) ' rewind file to beginning
        ' The hash covers the whole file so the server can check the reassembled upload against
        ' it.
        hash = md5Provider.ComputeHash(file) '  compute the md5 hash from the file
        file.Close()

        init.FileName = Me.filename
        init.FileSize = size
        init.FileHash = hash
        init.ChunkSize = MyBase.blockSize
        ' No data goes with the init call; the bytes follow through SendDataChunk.
        init.ChunkData = Nothing
        response = Me.ws.InitializeDataUpload(init)
        If response.Success = True Then
            result.success = True
        Else
            result.success = False
        End If
        result.message = response.StatusMessage
        result.code = response.StatusCode
        Return result
    End Function

    Protected Overrides Function SendBlock() As COMMON.classWebServiceExport.ExportResult
        Dim result As New COMMON.classWebServiceExport.ExportResult
        Dim response As New CRA.CRASubmitService.WSResponse
        Dim data As CRA.CRASubmitService.WSDataChunk = New CRA.CRASubmitService.WSDataChunk

        fileOffset += MyBase.blockSize

        data.FileName = Me.filename
        data.ChunkSize = MyBase.blockSize
        data.ChunkData = Me.buffer
        data.FileOffset = fileOffset
        data.LastChunk = False

        response = Me.ws.SendDataChunk(data)
        If response.Success = True Then
            result.success = True
        Else
            result.success = False
        End If
        result.message = response.StatusMessage
        result.code = response.StatusCode
        Return result
    End Function


End Class
