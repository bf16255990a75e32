''' <summary>
''' Shows the tickets available for one sale point and ticket type, fetched from the web server, and
''' sends the one a user picks to the server to be processed. Changing either combo box, the timer
''' or a successful process calls loadTickets, which clears the list and rebuilds it from the
''' server's reply. processTicket collects details from the frmGreenTicketsAdd dialog, checks that
''' enough consecutive ticket numbers follow the selected one, then posts the request. The
''' secondCount field is shared by the timer, loadTickets and processTicket to schedule or hold off
''' the automatic reload.
''' </summary>
Public Class frmGreenTickets

    Private Sub frmGreenTickets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged, which calls loadTickets; if the type box
        ' is still unselected, that call exits early, and setting the type next then triggers the
        ' load.
        Me.comSalePoint.SelectedIndex = My.Settings.salePoint
        Me.comTicketType.SelectedIndex = 0
    End Sub

    Private Sub loadTickets()

        ' Both indices are sent to the server, so a load without a selection in each is skipped.
        If Me.comSalePoint.SelectedIndex < 0 Then Exit Sub
        If Me.comTicketType.SelectedIndex < 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Me.lv.Items.Clear()

        ' Connect to web server and process the response
        Dim myWebServer As New Web

        myWebServer.Action = "GreenTickets"
        ' The combo box positions themselves are the parameter values, so the third sale point
        ' sends SalePoint=2; reordering the items changes what the server is asked for.
        myWebServer.ExtraArgs = "&SubAction=ListTickets&SalePoint=" & Me.comSalePoint.SelectedIndex.ToString & "&TicketType=" & Me.comTicketType.SelectedIndex.ToString

        myWebServer.ConnectToWebServer()

        ' The list was already cleared, so on failure it stays empty until the next successful
        ' load.
        If Not myWebServer.result Then
            MsgBox(myWebServer.serverMessage, MsgBoxStyle.Exclamation)
            myWebServer = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If myWebServer.serverMessage <> "" Then
            ' Each reply line is expected as "groupID|ticketNumber"; for "7|100234" the item shows
            ' 100234 and keeps 7 in Tag for processing.
            Dim ticketList() As String = myWebServer.serverMessage.Split(vbLf)
            Dim c As Integer = 0
            For c = 0 To ticketList.GetUpperBound(0)
                Dim ticketParts() As String = ticketList(c).Split("|")
                Dim ticketItem As ListViewItem = Me.lv.Items.Add(ticketParts(1))
                ticketItem.Tag = ticketParts(0)
            Next

        End If

        ' Any load restarts the sixty-tick countdown to the next automatic refresh.
        secondCount = 0
        myWebServer = Nothing
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub comSalePoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comSalePoint.SelectedIndexChanged
        ' Stored so the same sale point is selected the next time the form loads.
        My.Settings.salePoint = Me.comSalePoint.SelectedIndex
        loadTickets()
    End Sub

    Private Sub comTicketType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comTicketType.SelectedIndexChanged
        loadTickets()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdProcess_Click(sender As Object, e As EventArgs) Handles cmdProcess.Click

        ' processTicket reads SelectedItems(0), so a selection must exist first.
        If Me.lv.SelectedItems.Count = 0 Then
            MsgBox("Select a ticket number in the list to process!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        processTicket()

    End Sub

    Private Sub processTicket()

        ' Holds off the one-minute refresh while the dialog is open, so the list and its selection
        ' stay put under it. At one tick a second, -500 gives 560 seconds before a reload. The
        ' count is back to 0 once the dialog closes.
        secondCount = -500
        ' The dialog's controls keep their values after it closes, which is why they are read
        ' below.
        If frmGreenTicketsAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            secondCount = 0
            Exit Sub
        End If
        secondCount = 0

        Dim ticketNumber As String = Me.lv.SelectedItems(0).Text
        Dim groupID As String = Me.lv.SelectedItems(0).Tag
        Dim ticketType As String = Me.comTicketType.SelectedIndex.ToString()
        Dim OCNumber As String = frmGreenTicketsAdd.txtOCNumber.Text
        ' Ampersands are turned into "|" before escaping.
        Dim comments As String = frmGreenTicketsAdd.txtComments.Text.Trim.Replace("&", "|")
        Dim noTickets As String = frmGreenTicketsAdd.comNumber.Text
        Dim brokenJourney As String = "N"
        Dim bookOf10 As String = "N"

        If frmGreenTicketsAdd.rbBrokenJourney.Checked Then brokenJourney = "Y"
        If frmGreenTicketsAdd.rbBookof10.Checked Then bookOf10 = "Y"

        ' Check that there is a sufficient number of sequential tickets available
        ' Book of 10
        If bookOf10 = "Y" Then

            ' A book needs the selected item plus the nine after it; with 14 items (last index
            ' 13), picking index 5 needs index 14 and is refused.
            Dim lvIndex As Integer = Me.lv.SelectedItems(0).Index
            ' The end Index must exist in the ListView Item collection
            If Me.lv.Items.Count - 1 < lvIndex + 9 Then
                MsgBox("In order to process a book of 10 tickets, there must be 10 sequential tickets available!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim flgNotSequential As Boolean = False
            Dim i As Integer = 0
            Dim iCount As Integer = 1
            Dim iTicketNumber As Long = ticketNumber

            ' Each following item must be the start number plus its offset; starting at 100234,
            ' items must read 100235 through 100243 in list order.
            For i = Me.lv.SelectedItems(0).Index + 1 To Me.lv.SelectedItems(0).Index + 9
                If CLng(Me.lv.Items(i).Text) <> iTicketNumber + iCount Then
                    flgNotSequential = True
                End If
                iCount = iCount + 1
            Next i
            If flgNotSequential Then
                MsgBox("In order to process a book of 10 tickets, there must be 10 sequential tickets available!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Else
            ' Broken Journey / OC Check
            ' Comments only field
            If noTickets = "1" Then
            Else
                Dim iNoTickets As Integer = noTickets
                Dim lvIndex As Integer = Me.lv.SelectedItems(0).Index
                ' For 3 tickets at index 4, items 5 and 6 must exist.
                If Me.lv.Items.Count - 1 < lvIndex + iNoTickets - 1 Then
                    MsgBox("In order to process " & noTickets & " tickets, there must be " & noTickets & " sequential tickets available!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim flgNotSequential As Boolean = False
                Dim i As Integer = 0
                Dim iCount As Integer = 1
                Dim iTicketNumber As Long = ticketNumber

                ' Checks the n-1 items after the selection the same way as a book of 10.
                For i = Me.lv.SelectedItems(0).Index + 1 To Me.lv.SelectedItems(0).Index + iNoTickets - 1
                    If CLng(Me.lv.Items(i).Text) <> iTicketNumber + iCount Then
                        flgNotSequential = True
                    End If
                    iCount = iCount + 1
                Next i
                If flgNotSequential Then
                    MsgBox("In order to process " & noTickets & " tickets, there must be " & noTickets & " sequential tickets available!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            End If

        End If

        ' Connect to web server and process the response
        Dim myWebServer As New Web

        myWebServer.Action = "GreenTickets"
        ' The free-text fields are escaped so spaces or reserved characters cannot split the query
        ' string.
        myWebServer.ExtraArgs = "&SubAction=ProcessTicket" & _
                              "&TicketNumber=" & ticketNumber & _
                              "&GroupID=" & groupID & _
                              "&TicketType=" & ticketType & _
                              "&OCNumber=" & Uri.EscapeDataString(OCNumber) & _
                              "&Comments=" & Uri.EscapeDataString(comments) & _
                              "&NoTickets=" & noTickets & _
                              "&BrokenJourney=" & brokenJourney & _
                              "&BookOf10=" & bookOf10

        myWebServer.ConnectToWebServer()

        If Not myWebServer.result Then
            MsgBox(myWebServer.serverMessage, MsgBoxStyle.Exclamation)
            myWebServer = Nothing
            Exit Sub
        End If
        myWebServer = Nothing
        ' Reloading shows the server's updated list and restarts the refresh countdown.
        loadTickets()

    End Sub

    Private Sub lv_DoubleClick(sender As Object, e As EventArgs) Handles lv.DoubleClick
        If Me.lv.SelectedItems.Count = 0 Then Exit Sub
        processTicket()
    End Sub

    ''' <summary>
    ''' Counts timer ticks since the last load; set negative while the dialog is open to delay the
    ''' reload.
    ''' </summary>
    Dim secondCount As Integer = 0

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        secondCount = secondCount + 1
        ' The reload fires on the sixtieth tick after a reset.
        If secondCount < 60 Then Exit Sub
        loadTickets()
        secondCount = 0

    End Sub
End Class
