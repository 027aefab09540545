' Stand-in for the regulator's upload web service (the SOAP 1.1 service src/CRASubmitService/Reference.vb
' calls, namespace http://www.ffiec.gov/) and for its page of current software releases (My.Settings.VersionURL).
' It listens on http://127.0.0.1:8731/ (or the address a second argument gives), answers
' ValidateTransmittal, InitializeDataUpload, SendDataChunk, CancelDataUpload and HelloWorld, rebuilds
' each uploaded file from its chunks in a folder (first argument, default "uploads"), checks its size,
' MD5 and transmittal record against the validated one, and answers every GET with DES.txt.
Module DataUploadService

    ReadOnly ns As XNamespace = "http://www.ffiec.gov/"
    ReadOnly soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>
    ''' One upload, from its validated transmittal to its last chunk.
    ''' </summary>
    Private Class Upload
        Public Transmittal As XElement
        Public Path As String
        Public FileSize As Integer = -1
        Public FileHash As Byte()
        Public Received As Integer
    End Class

    Private uploads As New Dictionary(Of String, Upload)
    Private folder As String

    Sub Main(ByVal args As String())
        folder = Path.GetFullPath(If(args.Length > 0, args(0), "uploads"))
        Dim prefix As String = If(args.Length > 1, args(1), "http://127.0.0.1:8731/")
        Directory.CreateDirectory(folder)
        Dim listener As New HttpListener
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Listening on " & prefix & ", uploads go to " & folder)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim answer As String
            Try
                If context.Request.HttpMethod = "GET" Then
                    answer = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DES.txt"))
                    context.Response.ContentType = "text/plain"
                Else
                    Dim request As XElement = XDocument.Load(context.Request.InputStream).Root.Element(soap + "Body").Elements().First()
                    answer = Envelope(Operation(request))
                    context.Response.ContentType = "text/xml; charset=utf-8"
                End If
            Catch ex As Exception
                Console.WriteLine("Fault: " & ex.Message)
                answer = Envelope(New XElement(soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message)))
                context.Response.StatusCode = 500
                context.Response.ContentType = "text/xml; charset=utf-8"
            End Try
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(answer)
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' Answers one call, {Op} with its parameters, as {Op}Response holding {Op}Result.
    ''' </summary>
    Private Function Operation(ByVal request As XElement) As XElement
        Dim op As String = request.Name.LocalName
        Dim up As Upload = Nothing
        Dim result As XElement
        Select Case op
            Case "HelloWorld"
                result = New XElement(ns + "HelloWorldResult", "Hello World")
            Case "ValidateTransmittal"
                result = Validate(request.Element(ns + "transmittalSheet"))
            Case "InitializeDataUpload"
                Dim init As XElement = request.Element(ns + "initData")
                If Not uploads.TryGetValue(Value(init, "FileName"), up) Then
                    result = Answer(False, "400", "Unknown upload; validate the transmittal first.")
                ElseIf CInt(Value(init, "FileSize")) <= 0 OrElse CInt(Value(init, "ChunkSize")) <= 0 Then
                    result = Answer(False, "400", "File size and chunk size must be greater than zero.")
                Else
                    up.FileSize = CInt(Value(init, "FileSize"))
                    up.FileHash = Convert.FromBase64String(Value(init, "FileHash"))
                    up.Received = 0
                    File.WriteAllBytes(up.Path, New Byte() {})
                    result = Answer(True, "200", "Ready to receive " & up.FileSize & " bytes.")
                End If
            Case "SendDataChunk"
                result = Chunk(request.Element(ns + "dataChunk"))
            Case "CancelDataUpload"
                Dim name As String = Value(request, "fileName")
                If uploads.TryGetValue(name, up) Then
                    File.Delete(up.Path)
                    uploads.Remove(name)
                End If
                result = Answer(True, "203", "Upload canceled.")
            Case Else
                Throw New InvalidOperationException("Unknown operation " & op & ".")
        End Select
        Console.WriteLine(op & ": " & If(CStr(result.Element(ns + "StatusMessage")), result.Value))
        result.Name = ns + (op & "Result")
        Return New XElement(ns + (op & "Response"), result)
    End Function

    ''' <summary>
    ''' Checks the transmittal fields the client sliced from its file's first record and opens an
    ''' upload under a new file name, which the client uses in every later call.
    ''' </summary>
    Private Function Validate(ByVal ts As XElement) As XElement
        Dim problems As New List(Of String)
        If Not Value(ts, "RespondentID") Like "##########" Then problems.Add("the respondent ID must be 10 digits")
        If Not Value(ts, "AgencyCode") Like "[123]" Then problems.Add("the agency code must be 1, 2 or 3")
        If Not Value(ts, "ActivityYear") Like "####" Then problems.Add("the activity year must be 4 digits")
        If Trim(Value(ts, "Name")) = "" Then problems.Add("the institution name is blank")
        If Not Value(ts, "FedTaxID") Like "##-#######" Then problems.Add("the tax ID must have the form NN-NNNNNNN")
        If problems.Count > 0 Then Return Answer(False, "400", "Transmittal rejected: " & String.Join("; ", problems) & ".")

        Dim name As String = String.Join("-", Value(ts, "RespondentID"), Value(ts, "AgencyCode"), Value(ts, "ActivityYear"), DateTime.Now.ToString("yyyyMMddHHmmssfff")) & ".dat"
        uploads(name) = New Upload With {.Transmittal = ts, .Path = Path.Combine(folder, name)}
        Return Answer(True, "200", "Transmittal accepted.", name)
    End Function

    ''' <summary>
    ''' Appends a chunk at its offset, clipped to the file size. The last chunk completes the file,
    ''' which is then checked and either kept (the answer is the receipt) or deleted.
    ''' </summary>
    Private Function Chunk(ByVal data As XElement) As XElement
        Dim up As Upload = Nothing
        Dim name As String = Value(data, "FileName")
        If Not uploads.TryGetValue(name, up) OrElse up.FileSize < 0 Then Return Answer(False, "400", "Unknown upload; initialize it first.")
        If CInt(Value(data, "FileOffset")) <> up.Received Then Return Fail(name, up, "Chunk at offset " & Value(data, "FileOffset") & " where " & up.Received & " was expected.")

        Dim bytes As Byte() = Convert.FromBase64String(If(Value(data, "ChunkData"), ""))
        Dim count As Integer = Math.Min(bytes.Length, up.FileSize - up.Received)
        Using stream As New FileStream(up.Path, FileMode.Append)
            stream.Write(bytes, 0, count)
        End Using
        up.Received += count
        If Not CBool(Value(data, "LastChunk")) Then Return Answer(True, "200", "Received " & up.Received & " of " & up.FileSize & " bytes.")

        If up.Received <> up.FileSize Then Return Fail(name, up, "The file is incomplete: " & up.Received & " of " & up.FileSize & " bytes arrived.")
        Dim hash As Byte()
        Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create(), stream As New FileStream(up.Path, FileMode.Open, FileAccess.Read)
            hash = md5.ComputeHash(stream)
        End Using
        If Not hash.SequenceEqual(up.FileHash) Then Return Fail(name, up, "The file's MD5 hash does not match the one given at the start of the upload.")
        Dim lines As String() = File.ReadAllLines(up.Path)
        Dim problem As String = Records(lines, up.Transmittal)
        If problem IsNot Nothing Then Return Fail(name, up, problem)

        uploads.Remove(name)
        Return Answer(True, "201", "Your submission has been received." & Environment.NewLine &
                      "Confirmation number: " & Path.GetFileNameWithoutExtension(name) & Environment.NewLine &
                      "Respondent ID: " & Value(up.Transmittal, "RespondentID") & "   Agency: " & Value(up.Transmittal, "AgencyCode") &
                      "   Activity year: " & Value(up.Transmittal, "ActivityYear") & Environment.NewLine &
                      "Institution: " & Trim(Value(up.Transmittal, "Name")) & Environment.NewLine &
                      "Records: " & lines.Length & "   Bytes: " & up.FileSize & "   MD5: " & BitConverter.ToString(hash).Replace("-", "") & Environment.NewLine &
                      "Received: " & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), name)
    End Function

    ''' <summary>
    ''' Checks the rebuilt file: 314-character records of types 3 to 9, the first one a transmittal
    ''' record matching the validated transmittal. Returns Nothing when it is right.
    ''' </summary>
    Private Function Records(ByVal lines As String(), ByVal ts As XElement) As String
        For i As Integer = 0 To lines.Length - 1
            If lines(i).Length <> 314 OrElse Not lines(i) Like "[3-9]*" Then Return "Record " & (i + 1) & " is not a 314-character record of type 3 to 9."
        Next
        If lines.Length = 0 OrElse lines(0)(0) <> "3"c Then Return "The file does not start with a transmittal record."
        Dim first As String = lines(0)
        If first.Substring(1, 10) <> Value(ts, "RespondentID") OrElse first.Substring(11, 1) <> Value(ts, "AgencyCode") OrElse
           first.Substring(25, 4) <> Value(ts, "ActivityYear") OrElse first.Substring(29, 30).Trim() <> Trim(Value(ts, "Name")) OrElse
           first.Substring(256, 10).Trim() <> Value(ts, "FedTaxID") Then
            Return "The file's transmittal record does not match the validated transmittal."
        End If
        Return Nothing
    End Function

    Private Function Envelope(ByVal content As XElement) As String
        Return New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", soap), New XElement(soap + "Body", content)).ToString()
    End Function

    Private Function Fail(ByVal name As String, ByVal up As Upload, ByVal message As String) As XElement
        File.Delete(up.Path)
        uploads.Remove(name)
        Return Answer(False, "400", message)
    End Function

    Private Function Answer(ByVal success As Boolean, ByVal code As String, ByVal message As String, Optional ByVal fileName As String = "") As XElement
        Return New XElement(ns + "Result", New XElement(ns + "Success", success), New XElement(ns + "FileName", fileName),
                            New XElement(ns + "StatusCode", code), New XElement(ns + "StatusMessage", message), New XElement(ns + "ChunkSize", 0))
    End Function

    Private Function Value(ByVal parent As XElement, ByVal name As String) As String
        Return CStr(parent?.Element(ns + name))
    End Function

End Module
