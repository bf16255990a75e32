''' <summary>
''' Keeps a local list of alerts fetched from the server and builds one message to show the user.
''' CheckForUpdates sends the "Alerts" action with SubAction=Check and reads the reply as
''' newline-separated records. Each record holds pipe-separated fields (ID, class, date, time), and
''' only records whose IDs are not already held are appended. GetAlertID maps a position to an ID so
''' callers can walk the list up to Count, and the other getters look up class, name, date and time
''' by ID. LockAlert, UnlockAlert, AcknowledgeAlert and GetRemoteID each send one request per call,
''' and AcknowledgeAlert also drops the alert locally through DeleteAlert.
''' </summary>
Public Class Alerts

    ''' <summary>
    ''' Number of used entries in myAlerts; every loop is bounded by this rather than the array
    ''' length, so it must change in step with each resize of the array.
    ''' </summary>
    Private myCount As Integer
    Private myAlerts() As alertType
    ''' <summary>
    ''' Text for the user, rebuilt by CheckForUpdates; it is cleared by an empty server reply but
    ''' keeps its previous value when a check adds nothing new.
    ''' </summary>
    Private myAlertMessage As String

    Private Structure alertType
        Public alertID As Integer
        Public alertClass As Integer
        Public alertDate As String
        Public alertTime As String
    End Structure

    ''' <summary>
    ''' Returns True only if this call added at least one alert with an unseen ID. On a failed
    ''' connection the server message is shown and the list is left untouched, while an empty reply
    ''' clears the whole list.
    ''' </summary>
    Public Function CheckForUpdates() As Boolean

        Dim updatesPresent As Boolean = False

        Dim objWeb As New TABS.Web
        objWeb.Action = "Alerts"
        objWeb.ExtraArgs = "&SubAction=Check"
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Critical)
            objWeb = Nothing
        Else

            'Get the results from the server
            Dim serverAnswer As String = objWeb.serverMessage
            objWeb = Nothing

            'Reset alerts variables
            If serverAnswer = "" Then
                ' An empty answer means no alerts are outstanding, so all local state is dropped
                ' and the next check starts from an empty list.
                myAlerts = Nothing
                myAlertMessage = ""
                myCount = 0
            Else

                Dim newAlerts As Integer = 0

                'We have some alerts - process them into the array.
                Dim eachAlert() As String = serverAnswer.Split(vbLf)
                ' Each line must hold at least four pipe-separated fields with a numeric ID and
                ' class, or the indexing and CInt conversions raise; e.g. "17|3|d|t" stores ID 17,
                ' class 3.
                For I As Integer = 0 To eachAlert.GetUpperBound(0)

                    Dim atts() As String = eachAlert(I).Split("|")

                    'Check first that this alert is not in the array already.
                    If Not alertExists(atts(0)) Then

                        updatesPresent = True

                        ' Grows the array by one slot while keeping existing entries; index
                        ' myCount is the new, still empty slot.
                        ReDim Preserve myAlerts(myCount)

                        myAlerts(myCount).alertID = CInt(atts(0))
                        myAlerts(myCount).alertClass = CInt(atts(1))
                        myAlerts(myCount).alertDate = atts(2)
                        myAlerts(myCount).alertTime = atts(3)

                        myCount += 1
                        newAlerts += 1

                        'Now depending on the alert class set the message that will be seen by the user.

                        If newAlerts > 1 Then
                            ' From the second new alert in the same check onward, this generic
                            ' text replaces any class-specific one; e.g. new alerts of classes 3
                            ' and 8 give this text, while a single class-3 alert keeps the
                            ' reservation sentence.
                            myAlertMessage = "There are new TABS alerts that require your attention. Click here for details"
                        Else

                            ' Matches the class as text; a class outside 1 to 11 leaves the
                            ' earlier message in place, and the suffix below is still appended to
                            ' it.
                            Select Case atts(1)
                                Case "1" : myAlertMessage = "A new invoice needs to be inserted into MYOB."
                                Case "2" : myAlertMessage = "Ticket Books need to be entered into the OC machine."
                                Case "3" : myAlertMessage = "A reservation has been received from the web site."
                                Case "4" : myAlertMessage = "A Con-X-ion confirmation has not been received."
                                Case "5" : myAlertMessage = "An Jalnonia Connect or FunPass service has been confirmed."
                                Case "6" : myAlertMessage = "The time for various Ticket Book customers to make purchases has elapsed."
                                Case "7" : myAlertMessage = "The time for various Travel Agents to make reservations has elapsed."
                                Case "8" : myAlertMessage = "A train departure has been delayed."
                                Case "9" : myAlertMessage = "A train departure has been cancelled."
                                Case "10" : myAlertMessage = "MYOB end of month processing is ready."
                                Case "11" : myAlertMessage = "An unannouced voucher has been received."
                            End Select

                            myAlertMessage &= " Click here for details"

                        End If

                    End If

                Next

            End If

        End If

        Return updatesPresent

    End Function

    ''' <summary>
    ''' Linear search by ID over the used entries; the ID text is converted with CInt, so a
    ''' non-numeric ID raises here before anything is stored.
    ''' </summary>
    Private Function alertExists(ByVal alertID As String) As Boolean

        Dim found As Boolean = False
        Dim searchAlert As Integer = CInt(alertID)

        Dim I As Integer
        For I = 0 To myCount - 1

            If myAlerts(I).alertID = searchAlert Then
                found = True
                Exit For
            End If

        Next

        Return found

    End Function

    Public ReadOnly Property AlertMessage() As String
        Get
            Return myAlertMessage
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return myCount
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when the request succeeds and the server replies exactly "true"; any other
    ''' reply or a failed request gives False, and only the failure shows a message box.
    ''' </summary>
    Public Function LockAlert(ByVal alertID As Integer) As Boolean

        Dim result As Boolean

        Dim objWeb As New TABS.Web
        objWeb.Action = "Alerts"
        objWeb.ExtraArgs = "&SubAction=Lock&AlertID=" & alertID.ToString
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            result = False
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
        Else
            If objWeb.serverMessage = "true" Then
                result = True
            Else
                result = False
            End If
            objWeb = Nothing
        End If

        Return result

    End Function

    ''' <summary>
    ''' Changes no local state; a failed request is only reported to the user.
    ''' </summary>
    Public Sub UnlockAlert(ByVal alertID As Integer)

        Dim objWeb As New TABS.Web
        objWeb.Action = "Alerts"
        objWeb.ExtraArgs = "&SubAction=Unlock&AlertID=" & alertID.ToString
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
        End If

        objWeb = Nothing

    End Sub


    ''' <summary>
    ''' Removes the entry with the given ID by copying each later entry down one slot once the match
    ''' is seen, then shrinking the array by one; e.g. IDs 5, 7, 9 with 7 deleted become 5, 9. A
    ''' single matching entry releases the array, and an unknown ID changes nothing.
    ''' </summary>
    Public Sub DeleteAlert(ByVal alertID As Integer)

        If myCount = 0 Then Exit Sub

        If myCount = 1 Then
            If myAlerts(0).alertID = alertID Then
                myAlerts = Nothing
                myCount = 0
            End If
        Else
            Dim found As Boolean = False
            For I As Integer = 0 To myCount - 1
                If myAlerts(I).alertID = alertID Then found = True
                If found And I <> myCount - 1 Then myAlerts(I) = myAlerts(I + 1)
            Next
            If found Then
                ' With two entries this keeps upper bound 0, leaving exactly one slot.
                ReDim Preserve myAlerts(myCount - 2)
                myCount -= 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Position-based lookup; returns -1 when index is at or beyond Count.
    ''' </summary>
    Public Function GetAlertID(ByVal index As Integer) As Integer

        Dim result As Integer = -1

        If index > myCount - 1 Then Return result

        result = myAlerts(index).alertID

        Return result

    End Function

    ''' <summary>
    ''' Returns -1 when no held alert has this ID.
    ''' </summary>
    Public Function GetAlertClass(ByVal alertID As Integer) As Integer

        Dim result As Integer = -1

        For I As Integer = 0 To myCount - 1

            If myAlerts(I).alertID = alertID Then
                result = myAlerts(I).alertClass
                Exit For
            End If

        Next

        Return result

    End Function

    ''' <summary>
    ''' Short label per class, using the same class numbers as the messages in CheckForUpdates;
    ''' empty for an unknown ID or a class outside 1 to 11.
    ''' </summary>
    Public Function getAlertName(ByVal alertID As Integer) As String

        Dim result As String = ""
        For I As Integer = 0 To myCount - 1

            If myAlerts(I).alertID = alertID Then

                Select Case myAlerts(I).alertClass
                    Case 1 : result = "MYOB Invoice"
                    Case 2 : result = "OC Ticket Entry"
                    Case 3 : result = "Website Reservation"
                    Case 4 : result = "No Con-X-ion Confirmation"
                    Case 5 : result = "Jalnonia Connect Confirmation"
                    Case 6 : result = "Ticket Book Inactivity"
                    Case 7 : result = "Reservation Inactivity"
                    Case 8 : result = "Delayed Train Departure"
                    Case 9 : result = "Cancelled Train Departure"
                    Case 10 : result = "MYOB End-of-Month"
                    Case 11 : result = "Unannounced Voucher"
                End Select

                Exit For

            End If

        Next

        Return result

    End Function

    ''' <summary>
    ''' Returns the date text exactly as the server sent it, or empty if the ID is not held.
    ''' </summary>
    Public Function GetAlertDate(ByVal alertID As Integer) As String

        Dim result As String = ""

        For I As Integer = 0 To myCount - 1

            If myAlerts(I).alertID = alertID Then
                result = myAlerts(I).alertDate
                Exit For
            End If

        Next

        Return result

    End Function

    ''' <summary>
    ''' Returns the time text exactly as the server sent it, or empty if the ID is not held.
    ''' </summary>
    Public Function GetAlertTime(ByVal alertID As Integer) As String

        Dim result As String = ""

        For I As Integer = 0 To myCount - 1

            If myAlerts(I).alertID = alertID Then
                result = myAlerts(I).alertTime
                Exit For
            End If

        Next

        Return result

    End Function

    ''' <summary>
    ''' The alert is removed from the local list even when the server request fails, so it will only
    ''' return if a later check reports it again.
    ''' </summary>
    Public Sub AcknowledgeAlert(ByVal alertID As Integer)

        Dim objWeb As New TABS.Web
        objWeb.Action = "Alerts"
        objWeb.ExtraArgs = "&SubAction=Acknowledge&AlertID=" & alertID.ToString
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
        End If

        objWeb = Nothing

        'Delete the alert from the collection.
        Me.DeleteAlert(alertID)

    End Sub

    ''' <summary>
    ''' Returns the server's reply unchanged on success and an empty string on failure.
    ''' </summary>
    Public Function GetRemoteID(ByVal alertID As Integer) As String

        Dim result As String = ""
        Dim objWeb As New TABS.Web

        objWeb.Action = "Alerts"
        objWeb.ExtraArgs = "&SubAction=RemoteID&AlertID=" & alertID.ToString
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
        Else
            result = objWeb.serverMessage
            objWeb = Nothing
        End If

        Return result

    End Function

End Class
