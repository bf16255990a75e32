' Stand-in for the TABS web server (tabs9.0/start.php), which can't be had here. It answers the
' calls the TABS client makes, one Action a file, from SQLite databases in a data folder.
' Usage: mono TabsServer.exe [port] [data folder] [seed file ...]
Imports System.IO
Imports System.Net
Imports System.Text
Imports Mono.Data.Sqlite

Public Class Program

    ' Each Action's handler; the Login action is the only one answered without a known user.
    Private Shared ReadOnly actions As New Dictionary(Of String, Func(Of Request, String)) From {
        {"Login", AddressOf Login.Handle},
        {"Files", AddressOf Files.Handle},
        {"CheckConnectivity", AddressOf Connectivity.Handle},
        {"Notifications", AddressOf Notifications.Handle},
        {"Alerts", AddressOf Alerts.Handle},
        {"Prebook", AddressOf Prebook.Handle},
        {"DRADETO", AddressOf DRADETO.Handle},
        {"Reservations", AddressOf Reservations.Handle},
        {"Contacts", AddressOf Contacts.Handle},
        {"QRStations", AddressOf QRStations.Handle},
        {"QRFares", AddressOf QRFares.Handle},
        {"QRSpecials", AddressOf QRSpecials.Handle},
        {"TravelAgentFares", AddressOf TravelAgentFares.Handle},
        {"Suburbs", AddressOf Suburbs.Handle},
        {"JalnoniaConnectFares", AddressOf JalnoniaConnectFares.Handle},
        {"TicketBooks", AddressOf TicketBooks.Handle},
        {"Timetable", AddressOf Timetable.Handle},
        {"ReloadTrains", AddressOf ReloadTrains.Handle},
        {"Users", AddressOf Users.Handle},
        {"ReservationUtils", AddressOf ReservationUtils.Handle},
        {"Manifest", AddressOf Manifest.Handle},
        {"SMS", AddressOf SMS.Handle},
        {"Finance", AddressOf Finance.Handle},
        {"GreenTickets", AddressOf GreenTickets.Handle},
        {"MYOB", AddressOf MYOB.Handle},
        {"Email", AddressOf Email.Handle},
        {"DWTQR", AddressOf DWTQR.Handle},
        {"DWTTL", AddressOf DWTTL.Handle},
        {"DWTGoCard", AddressOf DWTGoCard.Handle},
        {"DWTGoCardT2", AddressOf DWTGoCard.HandleT2},
        {"DWTEMV", AddressOf DWTEMV.Handle},
        {"DWTETicket", AddressOf DWTETicket.Handle},
        {"DWTSpecial", AddressOf DWTSpecial.Handle},
        {"QRFile", AddressOf QRFile.Handle},
        {"Reports", AddressOf Reports.Handle},
        {"DWTReservations", AddressOf DWTReservations.Handle},
        {"DWTTicketBooks", AddressOf DWTTicketBooks.Handle},
        {"DWTTBTicket", AddressOf DWTTBTicket.Handle},
        {"DWTContacts", AddressOf DWTContacts.Handle},
        {"DWTATC", AddressOf DWTATC.Handle},
        {"DWTWebRT", AddressOf DWTWebRT.Handle},
        {"DWTTables", AddressOf DWTTables.Handle}
    }

    ' Each Action file's tables.
    Private Shared ReadOnly tables As New List(Of String) From {Login.Tables, Notifications.Tables, Alerts.Tables, Reservations.Tables, Contacts.Tables, QRStations.Tables, QRFares.Tables, QRSpecials.Tables, TravelAgentFares.Tables, Finance.FaresTables, TicketBooks.FaresTables, Suburbs.Tables, JalnoniaConnectFares.Tables, Timetable.Tables, ReservationUtils.Tables, Manifest.Tables, SMS.Tables, Reservations.ResvTables, Finance.Tables, GreenTickets.Tables, MYOB.Tables, Email.Tables, Prebook.Tables, ReservationUtils.PostcodeTables, TicketBooks.Tables, TicketBooks.AlertTables, ReservationUtils.TicketTables, DWT.Tables, DWTQR.Tables, DWTTL.Tables, DWTGoCard.Tables, DWTETicket.Tables, DWTReservations.Tables}

    Private listener As HttpListener
    Private ReadOnly dataFolder As String

    Public Shared Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8080)
        Dim server As New Program(port, If(args.Length > 1, args(1), "tabs-data"))
        For Each file In args.Skip(2)
            server.Seed(file)
        Next
        Console.WriteLine("TABS stand-in server on http://localhost:" & port & "/tabs9.0/start.php")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Sub New(ByVal port As Integer, ByVal folder As String)
        dataFolder = folder
        Directory.CreateDirectory(dataFolder)
        listener = New HttpListener()
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Dim worker As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    ' One request at a time, so the databases see one writer.
    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Dim reply As String
            Try
                reply = Answer(context.Request)
            Catch ex As Exception
                reply = Request.Failed(ex.Message)
            End Try
            Dim bytes = Encoding.ASCII.GetBytes(reply)
            context.Response.ContentType = "text/plain"
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End While
    End Sub

    Private Function Answer(ByVal http As HttpListenerRequest) As String
        Dim values = Request.ParseForm(http.Url.Query.TrimStart("?"c))
        If http.HasEntityBody Then
            Using reader As New StreamReader(http.InputStream, http.ContentEncoding)
                For Each pair In Request.ParseForm(reader.ReadToEnd())
                    values(pair.Key) = pair.Value
                Next
            End Using
        End If
        ' The card payment gateway's stand-in answers beside the server.
        If http.Url.AbsolutePath.EndsWith("/vpcdps") Then Return Gateway.Answer(values)
        If Not http.Url.AbsolutePath.EndsWith("/tabs9.0/start.php") Then Return Request.Failed("Not found")
        Dim req As New Request(values)
        Dim handler As Func(Of Request, String) = Nothing
        If Not actions.TryGetValue(req("Action"), handler) Then Return Request.Failed("Unknown action " & req("Action"))
        Using db = Open(req("Training") = "Yes")
            req.Db = db
            If req("Action") <> "Login" AndAlso Login.UserID(req) Is Nothing Then
                Return Request.Failed("Invalid TABS user name or password!")
            End If
            Return handler(req)
        End Using
    End Function

    ' Loads a file of plain rows that reach the real server from other systems (timetable.sql,
    ' alerts.sql) into both databases; a name alone is looked for beside the server.
    Public Sub Seed(ByVal file As String)
        If Not IO.File.Exists(file) Then file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file)
        For Each training In {False, True}
            Using db = Open(training), cmd = db.CreateCommand()
                cmd.CommandText = IO.File.ReadAllText(file)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    ' The live database, or the training one; a new one gets every table and the seed rows.
    Private Function Open(ByVal training As Boolean) As SqliteConnection
        Dim file = Path.Combine(dataFolder, If(training, "training.db", "tabs.db"))
        Dim db As New SqliteConnection("Data Source=" & file)
        db.Open()
        Using cmd = db.CreateCommand()
            cmd.CommandText = String.Join(vbLf, tables) & vbLf &
                IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.sql"))
            cmd.ExecuteNonQuery()
        End Using
        Return db
    End Function

End Class
