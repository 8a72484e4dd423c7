' Stand-in for the DRASARIO locate server: answers the XML locate request that PerformLocate posts,
' searching the other yards' inventory in a data file.
Imports System.Net
Imports System.Security
Imports System.Text
Imports System.Xml.Linq

Public Class LocateServer

    Private ReadOnly Prefix As String, User As String, Password As String, Yards As XElement

    Public Sub New(ByVal prefix As String, ByVal user As String, ByVal password As String, ByVal inventoryFile As String)
        Me.Prefix = prefix
        Me.User = user
        Me.Password = password
        Yards = XElement.Load(inventoryFile)
    End Sub

    Public Sub Run()
        Dim listener As New HttpListener
        listener.Prefixes.Add(Prefix)
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(context))
        Loop
    End Sub

    ''' <summary>A request without Basic credentials gets the challenge; wrong ones get an Error message.</summary>
    Private Sub Serve(ByVal context As HttpListenerContext)
        Dim body As String
        Using reader As New IO.StreamReader(context.Request.InputStream, Encoding.ASCII)
            body = reader.ReadToEnd()
        End Using
        Dim authorization = If(context.Request.Headers("Authorization"), "")
        If Not authorization.StartsWith("Basic ") Then
            context.Response.StatusCode = 401
            context.Response.AddHeader("WWW-Authenticate", "Basic realm=""DRASARIO""")
            context.Response.Close()
            Return
        End If
        Dim reply As String
        If Encoding.UTF8.GetString(Convert.FromBase64String(authorization.Substring(6))) <> User & ":" & Password Then
            reply = Failure("Invalid user name or password")
        Else
            reply = Answer(body)
        End If
        Dim bytes = Encoding.ASCII.GetBytes("<?xml version=""1.0""?>" & vbCrLf & reply & vbCrLf)
        context.Response.ContentType = "text/xml"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Private Shared Function Failure(ByVal description As String) As String
        Return "<Message Type=""Error""><Description>" & SecurityElement.Escape(description) & "</Description></Message>"
    End Function

    ''' <summary>The locate answer: matching items of other yards, by search method.</summary>
    Public Function Answer(ByVal request As String) As String
        Dim message As XElement
        Try
            message = XElement.Parse(request)
        Catch ex As Xml.XmlException
            Return Failure("The locate request could not be read")
        End Try
        Dim origin = Yards.Elements("Yard").FirstOrDefault(Function(y) y.@Name = message.<Origin>.Value)
        If origin Is Nothing Then Return Failure("Unknown origin: " & message.<Origin>.Value)
        Dim number = message.<InventoryNumber>.Value
        Dim baseNumber = number.TrimEnd("L"c, "R"c)
        Dim method = message.<SearchMethod>.Value
        Dim candidates As IEnumerable(Of XElement) = Yards.Elements("Yard").Where(Function(y) y IsNot origin)
        Select Case method
            Case "A" : candidates = candidates.Where(Function(y) y.@State = origin.@State)
            Case "B", "P"
            Case "G" : candidates = candidates.Where(Function(y) y.@PostalCode = message.<PostalCode>.Value)
            Case Else : Return Failure("Unknown search method: " & method)
        End Select
        Dim found As New StringBuilder
        For Each yard In candidates
            For Each item In yard.Elements("Item").Where(Function(i) i.@InventoryNbr = number OrElse i.@InventoryNbr = baseNumber)
                If method = "P" AndAlso Val(item.@RetailPrice) = 0 Then Continue For
                found.Append("<LocateResponse><DrasarioNm>").Append(yard.@Name).Append("</DrasarioNm><StoreNbr>").Append(yard.@Store).Append("</StoreNbr>")
                For Each a In item.Attributes()
                    found.Append("<" & a.Name.LocalName & ">").Append(SecurityElement.Escape(a.Value)).Append("</" & a.Name.LocalName & ">")
                Next
                found.Append("</LocateResponse>")
            Next
        Next
        If found.Length = 0 Then Return "<Message Type=""LocateResults""><NoPartsFound>No parts found for inventory number " & SecurityElement.Escape(number) & "</NoPartsFound></Message>"
        Return "<Message Type=""LocateResults"">" & found.ToString() & "</Message>"
    End Function

End Class
