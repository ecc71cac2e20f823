' Stand-in for the feedback XML Web Service that wsFeedback.feedback calls. It serves SOAP 1.1
' over HTTP on loopback and answers InsertFeedback: the Feedback rows received for a user are
' stored in <user>.xml in the current folder, replacing those of an earlier call.
' Usage: FeedbackService.exe [address], by default http://localhost:8080/feedback/feedback.asmx
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

Module FeedbackService

    Const ServiceNamespace As String = "http://tempuri.org/feedback/feedback"

    Sub Main(ByVal args() As String)
        Dim address As New Uri(If(args.Length > 0, args(0), "http://localhost:8080/feedback/feedback.asmx"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(address.GetLeftPart(UriPartial.Authority) & "/")
        listener.Start()
        Console.WriteLine("Listening on " & address.ToString())
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim result As Boolean = InsertFeedback(context.Request.InputStream)
            Dim response As Byte() = Encoding.UTF8.GetBytes(
                "<?xml version=""1.0"" encoding=""utf-8""?>" &
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                "<InsertFeedbackResponse xmlns=""" & ServiceNamespace & """>" &
                "<InsertFeedbackResult>" & XmlConvert.ToString(result) & "</InsertFeedbackResult>" &
                "</InsertFeedbackResponse></soap:Body></soap:Envelope>")
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(response, 0, response.Length)
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' Reads the DataSet (schema and diffgram) and username of an InsertFeedback request and
    ''' stores the user's Feedback rows. Returns whether they were stored.
    ''' </summary>
    Function InsertFeedback(ByVal request As Stream) As Boolean
        Dim message As New XmlDocument()
        message.Load(request)
        Dim names As New XmlNamespaceManager(message.NameTable)
        names.AddNamespace("fb", ServiceNamespace)
        Dim user As String = message.SelectSingleNode("//fb:InsertFeedback/fb:username", names).InnerText
        Dim serializer As New XmlSerializer(GetType(DataSet), New XmlRootAttribute("ds") With {.Namespace = ServiceNamespace})
        Dim ds As DataSet = CType(serializer.Deserialize(New XmlNodeReader(message.SelectSingleNode("//fb:InsertFeedback/fb:ds", names))), DataSet)
        Try
            ds.WriteXml(user & ".xml")
            Console.WriteLine("InsertFeedback: user " & user & ", " & ds.Tables("Feedback").Rows.Count & " rows stored")
            Return True
        Catch ex As Exception
            Console.WriteLine("InsertFeedback: user " & user & ", not stored: " & ex.Message)
            Return False
        End Try
    End Function

End Module
