' Lets a user move a DRADETO trip from one booking to the other, for the outward or the return
' leg, and then sends those moves to the web server. On load it fetches both bookings with one
' LoadSwap request, using the numbers typed into frmDRADETOSwapBookingPrompt, and fills four list
' views, one per booking per leg. A drag starts in lv_MouseDown, is screened by lv_DragOver and is
' applied by lv_DragDrop, which moves the item to the same leg of the other booking. The booking
' fields set on load are shared state: the drop checks and cmdOK_Click read them, and cmdOK_Click
' sends one SwapBooking request for each list that gained a trip.
Option Explicit On

Public Class frmDRADETOSwapBookings
    ''' <summary>
    ''' Per-booking values parsed from the LoadSwap reply. In the trip, dradeto, travel and conxion
    ''' names, a trailing 1 means the outward leg (the Single lists) and a trailing 2 means the
    ''' return leg (the Return lists). An empty DRADETO id means that leg had no trip at load, and
    ''' cmdOK_Click relies on this to tell which lists received a dropped trip.
    ''' </summary>
    Dim booking1ID As String
    Dim booking2ID As String
    Dim service1ID As String
    Dim service2ID As String
    Dim booking1_trip1ID As String
    Dim booking1_trip2ID As String
    Dim booking2_trip1ID As String
    Dim booking2_trip2ID As String
    Dim booking1_dradeto1ID As String
    Dim booking1_dradeto2ID As String
    Dim booking2_dradeto1ID As String
    Dim booking2_dradeto2ID As String
    Dim booking1_travel1Date As String
    Dim booking1_travel2Date As String
    Dim booking2_travel1Date As String
    Dim booking2_travel2Date As String
    Dim booking1_conxion1 As String
    Dim booking1_conxion2 As String
    Dim booking2_conxion1 As String
    Dim booking2_conxion2 As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closing here sends nothing to the server, so any drags made on screen are discarded.
        Me.Close()
    End Sub

    Private Sub frmDRADETOSwapBookings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts from empty fields, enabled lists and no items, so each leg's list holds only what
        ' the steps below add.
        resetGUI()

        'Connect to web server to find out if the booking has a seat on the train and a seat on a bus (s).
        Dim myWeb As New Web
        myWeb.Action = "DRADETOJobs"
        ' The booking numbers are read from the prompt form's text boxes, so that form must be
        ' filled in before this one loads. They are joined into the request arguments exactly as
        ' typed.
        myWeb.ExtraArgs = "&SubAction=LoadSwap&BookingNumber1=" & frmDRADETOSwapBookingPrompt.txtNumber1.Text & "&BookingNumber2=" & frmDRADETOSwapBookingPrompt.txtNumber2.Text
        myWeb.ConnectToWebServer()

        ' On failure the server's message is shown and the form stays open in its reset, empty
        ' state.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)    'Display the error message back from the web server.
            myWeb = Nothing
            Exit Sub
        End If

        Dim sPart() As String
        ' The reply holds one value per line. Parts 0 to 11 describe booking 1 and parts 12 to 23
        ' describe booking 2, in the same order: booking id, service id, outward and return trip
        ' ids, product, made-by, two connection flags, two travel dates and two DRADETO ids. For
        ' example, booking 2's return date is part 12 + 9 = 21.
        sPart = myWeb.serverMessage.Split(Chr(10))
        myWeb = Nothing

        booking1ID = sPart(0)
        service1ID = sPart(1)
        booking1_trip1ID = sPart(2)
        booking1_trip2ID = sPart(3)
        labProduct1.Text = sPart(4)
        labMadeBy1.Text = sPart(5)
        booking1_conxion1 = sPart(6)
        booking1_conxion2 = sPart(7)
        booking1_travel1Date = sPart(8)
        booking1_travel2Date = sPart(9)
        booking1_dradeto1ID = sPart(10)
        booking1_dradeto2ID = sPart(11)

        labNumber1.Text = booking1ID
        lab1Single.Text = booking1_travel1Date
        lab1Return.Text = booking1_travel2Date

        ' A "Y" connection leg shows a locked placeholder. Otherwise an empty DRADETO id leaves the
        ' list empty so it can receive a dropped trip.
        If booking1_conxion1 = "Y" Then
            setConxion(lv1Single)
        Else
            If booking1_dradeto1ID <> "" Then setACTrip(lv1Single, booking1_dradeto1ID, 0)
        End If
        ' An empty return trip id marks a single-only booking. Its return list gets a disabled
        ' None item, and the connection flag and DRADETO id for that leg are not looked at.
        If booking1_trip2ID = "" Then
            setNoTrip(lv1Return)
        Else
            If booking1_conxion2 = "Y" Then
                setConxion(lv1Return)
            Else
                If booking1_dradeto2ID <> "" Then setACTrip(lv1Return, booking1_dradeto2ID, 1)
            End If
        End If

        booking2ID = sPart(12)
        service2ID = sPart(13)
        booking2_trip1ID = sPart(14)
        booking2_trip2ID = sPart(15)
        labProduct2.Text = sPart(16)
        labMadeBy2.Text = sPart(17)
        booking2_conxion1 = sPart(18)
        booking2_conxion2 = sPart(19)
        booking2_travel1Date = sPart(20)
        booking2_travel2Date = sPart(21)
        booking2_dradeto1ID = sPart(22)
        booking2_dradeto2ID = sPart(23)

        labNumber2.Text = booking2ID
        lab2Single.Text = booking2_travel1Date
        lab2Return.Text = booking2_travel2Date

        ' The same rules apply to booking 2 as to booking 1.
        If booking2_conxion1 = "Y" Then
            setConxion(lv2Single)
        Else
            If booking2_dradeto1ID <> "" Then setACTrip(lv2Single, booking2_dradeto1ID, 0)
        End If
        If booking2_trip2ID = "" Then
            setNoTrip(lv2Return)
        Else
            If booking2_conxion2 = "Y" Then
                setConxion(lv2Return)
            Else
                If booking2_dradeto2ID <> "" Then setACTrip(lv2Return, booking2_dradeto2ID, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called first from Load. Lists must be re-enabled here because setConxion and setNoTrip
    ''' disable them, and cmdOK_Click treats a disabled list as unchanged.
    ''' </summary>
    Private Sub resetGUI()
        'Variables.
        booking1ID = ""
        booking2ID = ""
        service1ID = ""
        service2ID = ""
        booking1_trip1ID = ""
        booking1_trip2ID = ""
        booking2_trip1ID = ""
        booking2_trip2ID = ""
        booking1_dradeto1ID = ""
        booking1_dradeto2ID = ""
        booking2_dradeto1ID = ""
        booking2_dradeto2ID = ""
        booking1_travel1Date = ""
        booking1_travel2Date = ""
        booking2_travel1Date = ""
        booking2_travel2Date = ""
        booking1_conxion1 = ""
        booking1_conxion2 = ""
        booking2_conxion1 = ""
        booking2_conxion2 = ""

        'GUI
        labNumber1.Text = ""
        labNumber2.Text = ""
        labProduct1.Text = ""
        labProduct2.Text = ""
        labMadeBy1.Text = ""
        labMadeBy2.Text = ""
        lab1Single.Text = ""
        lab1Return.Text = ""
        lab2Single.Text = ""
        lab2Return.Text = ""
        lv1Single.Enabled = True
        lv1Return.Enabled = True
        lv2Single.Enabled = True
        lv2Return.Enabled = True
        lv1Single.Items.Clear()
        lv1Return.Items.Clear()
        lv2Single.Items.Clear()
        lv2Return.Items.Clear()
    End Sub

    Private Sub setConxion(ByVal myLV As ListView)
        ' The placeholder makes Items.Count nonzero, so the drag checks refuse drops here.
        ' Disabling the list also keeps cmdOK_Click from sending a swap for this leg.
        myLV.Items.Add("", "Con-X-ion", 2)
        myLV.Enabled = False
    End Sub

    ''' <summary>
    ''' The Tag carries the DRADETO id that lv_MouseDown puts into the drag text.
    ''' </summary>
    Private Sub setACTrip(ByVal myLV As ListView, ByVal dradetoID As String, ByVal imageIndex As Integer)
        ' Image index 0 is used for outward trips and 1 for return trips; lv_DragDrop picks the
        ' same values. Items.Add returns the new item, so the tag can be set on it.
        Dim tmpLI As ListViewItem
        tmpLI = myLV.Items.Add("", "Trip", imageIndex)
        tmpLI.Tag = dradetoID
    End Sub

    Private Sub setNoTrip(ByVal myLV As ListView)
        ' Like setConxion, it leaves one item in a disabled list, so this leg takes no part in
        ' drops or swaps.
        myLV.Items.Add("", "None", 4)
        myLV.Enabled = False
    End Sub

    Private Sub lv_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lv1Single.DragDrop, lv1Return.DragDrop, lv2Single.DragDrop, lv2Return.DragDrop
        ' sender is an Object, so focused, name and Items are bound late at run time and resolve
        ' because each handled sender is a ListView. Pressing the mouse on a list to start a drag
        ' normally gives it focus, so this refuses a drop back onto the source list.
        If sender.focused Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        Dim infoPart() As String
        infoPart = CStr(e.Data.GetData(DataFormats.Text)).Split("|")       'e.Data is a special class. This calls it's GETDATA(), pass TEXT and it
        'cant DO anything with it other than that!

        If infoPart(0) <> "SwapDRADETO" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        'Only allow one DRADETO trip per seat.
        If sender.Items.Count <> 0 Then
            MsgBox("There is already a trip for ths segment of travel!", MsgBoxStyle.Exclamation)
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        'Find out which listview to send it to.
        Dim othername As String
        othername = ""
        ' Each list's partner is the same leg of the other booking, and a drop is accepted only
        ' when the drag came from that partner. For example, text from lv1Return dropped on
        ' lv2Single gives othername lv1Single, which does not match lv1Return, so the drop is
        ' refused.
        Select Case sender.name
            Case "lv1Single"
                othername = "lv2Single"
            Case "lv1Return"
                othername = "lv2Return"
            Case "lv2Single"
                othername = "lv1Single"
            Case "lv2Return"
                othername = "lv1Return"
        End Select

        If othername <> infoPart(1) Then
            MsgBox("Forward trips can not be moved to return trips and vice versa!", MsgBoxStyle.Exclamation)
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        'Check date values.
        Select Case sender.name
            Case "lv1Single", "lv2Single"
                If booking1_travel1Date <> booking2_travel1Date Then
                    MsgBox("These travel segments are on different dates!", MsgBoxStyle.Exclamation)
                    e.Effect = DragDropEffects.None
                    Exit Sub
                End If
            Case "lv1Return", "lv2Return"
                If booking1_travel2Date <> booking2_travel2Date Then
                    MsgBox("These travel segments are on different dates!", MsgBoxStyle.Exclamation)
                    e.Effect = DragDropEffects.None
                    Exit Sub
                End If
        End Select


        'Get the correct index for the image in the ImageList.
        'Also remove the trip from the other listview (as only one trip is supported per go per seat).
        Dim imageIndex As Integer
        imageIndex = 0
        ' Clearing the source list is what turns the Copy drag into a move. For example, a trip
        ' with tag ABC dragged from lv1Single onto lv2Single empties lv1Single and adds a Trip
        ' item with image 0 and tag ABC to lv2Single.
        Select Case sender.name
            Case "lv1Single"
                lv2Single.Items.Clear()
                imageIndex = 0
            Case "lv1Return"
                lv2Return.Items.Clear()
                imageIndex = 1
            Case "lv2Single"
                lv1Single.Items.Clear()
                imageIndex = 0
            Case "lv2Return"
                lv1Return.Items.Clear()
                imageIndex = 1
        End Select

        ' The new item keeps the DRADETO id from the drag text, so it can be dragged back the
        ' other way.
        setACTrip(sender, infoPart(2), imageIndex)
    End Sub

    Private Sub lv_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lv1Single.DragEnter, lv1Return.DragEnter, lv2Single.DragEnter, lv2Return.DragEnter
        ' Takes whatever effect the source allows (Copy, from lv_MouseDown); lv_DragOver then sets
        ' it to None where a drop would be refused.
        e.Effect = e.AllowedEffect
    End Sub


    ''' <summary>
    ''' Runs the same checks as lv_DragDrop except the date check, setting None so the cursor shows
    ''' a refused drop. It shows no message boxes because it fires repeatedly as the mouse moves.
    ''' </summary>
    Private Sub lv1Return_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lv1Single.DragOver, lv1Return.DragOver, lv2Single.DragOver, lv2Return.DragOver
        If sender.focused Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        Dim infoPart() As String
        infoPart = CStr(e.Data.GetData(DataFormats.Text)).Split("|")

        If infoPart(0) <> "SwapDRADETO" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        If sender.Items.Count <> 0 Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        Dim othername As String
        othername = ""
        Select Case sender.name
            Case "lv1Single"
                othername = "lv2Single"
            Case "lv1Return"
                othername = "lv2Return"
            Case "lv2Single"
                othername = "lv1Single"
            Case "lv2Return"
                othername = "lv1Return"
        End Select

        If othername <> infoPart(1) Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If
    End Sub

    Private Sub lv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1Single.MouseDown, lv1Return.MouseDown, lv2Single.MouseDown, lv2Return.MouseDown
        Dim thisOne As ListViewItem
        ' GetItemAt returns Nothing when the press lands on empty space, so an empty list starts
        ' no drag.
        thisOne = sender.GetItemAt(e.X, e.Y)
        If thisOne Is Nothing Then Exit Sub

        Dim s As String
        ' The drag text has the form "SwapDRADETO|<source list name>|<DRADETO id>". Both drag handlers
        ' split it on "|" and check the first part.
        s = "SwapDRADETO|" & sender.name & "|" & thisOne.Tag


        ' DoDragDrop returns only when the drag ends. The drop handlers update the lists
        ' themselves, so its return value is not needed.
        sender.DoDragDrop(s, DragDropEffects.Copy)

    End Sub

    ''' <summary>
    ''' Sends one SwapBooking request for each list that gained a trip by dragging: a list whose
    ''' booking had no DRADETO id at load, now holds one item and is still enabled. The Old
    ''' arguments name the booking that gave up the trip and the New ones the booking that received
    ''' it, using trip ids for that leg. Requests go in the order outward 1, outward 2, return 1,
    ''' return 2. On a failure the message is shown and the form stays open, with any requests
    ''' already sent left in place.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Does not need to check for stuff on the screen. Just allow the swap to happen.

        If booking1_dradeto1ID = "" And lv1Single.Items.Count = 1 And lv1Single.Enabled = True Then
            Dim myWeb As New Web
            myWeb.Action = "DRADETOJobs"
            myWeb.ExtraArgs = "&SubAction=SwapBooking&OldBookingID=" & booking2ID & "&OldServiceID=" & service2ID & "&OldTripID=" & booking2_trip1ID & "&NewBookingID=" & booking1ID & "&NewServiceID=" & service1ID & "&NewTripID=" & booking1_trip1ID
            myWeb.ConnectToWebServer()

            If myWeb.result = False Then
                MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)    'Display the error message back from the web server.
                myWeb = Nothing
                Exit Sub
            End If
            myWeb = Nothing
        End If

        ' Mirror case: booking 2's outward list received booking 1's trip, so booking 1 is Old.
        If booking2_dradeto1ID = "" And lv2Single.Items.Count = 1 And lv2Single.Enabled = True Then
            Dim myWeb As New Web
            myWeb.Action = "DRADETOJobs"
            myWeb.ExtraArgs = "&SubAction=SwapBooking&OldBookingID=" & booking1ID & "&OldServiceID=" & service1ID & "&OldTripID=" & booking1_trip1ID & "&NewBookingID=" & booking2ID & "&NewServiceID=" & service2ID & "&NewTripID=" & booking2_trip1ID
            myWeb.ConnectToWebServer()

            If myWeb.result = False Then
                MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)    'Display the error message back from the web server.
                myWeb = Nothing
                Exit Sub
            End If
            myWeb = Nothing
        End If

        ' Return leg: booking 1 received booking 2's return trip, so both trip ids are the trip2
        ' values.
        If booking1_dradeto2ID = "" And lv1Return.Items.Count = 1 And lv1Return.Enabled = True Then
            Dim myWeb As New Web
            myWeb.Action = "DRADETOJobs"
            myWeb.ExtraArgs = "&SubAction=SwapBooking&OldBookingID=" & booking2ID & "&OldServiceID=" & service2ID & "&OldTripID=" & booking2_trip2ID & "&NewBookingID=" & booking1ID & "&NewServiceID=" & service1ID & "&NewTripID=" & booking1_trip2ID
            myWeb.ConnectToWebServer()

            If myWeb.result = False Then
                MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)    'Display the error message back from the web server.
                myWeb = Nothing
                Exit Sub
            End If
            myWeb = Nothing
        End If

        ' Mirror of the return case: booking 2 received booking 1's return trip.
        If booking2_dradeto2ID = "" And lv2Return.Items.Count = 1 And lv2Return.Enabled = True Then
            Dim myWeb As New Web
            myWeb.Action = "DRADETOJobs"
            myWeb.ExtraArgs = "&SubAction=SwapBooking&OldBookingID=" & booking1ID & "&OldServiceID=" & service1ID & "&OldTripID=" & booking1_trip2ID & "&NewBookingID=" & booking2ID & "&NewServiceID=" & service2ID & "&NewTripID=" & booking2_trip2ID
            myWeb.ConnectToWebServer()

            If myWeb.result = False Then
                MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)    'Display the error message back from the web server.
                myWeb = Nothing
                Exit Sub
            End If
            myWeb = Nothing
        End If

        ' Reached only when every needed request succeeded or none was needed.
        Me.Close()
    End Sub
End Class
