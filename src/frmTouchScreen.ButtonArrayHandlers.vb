Imports TABS.Utility.Enumerations

Partial Public Class frmTouchScreen
    Inherits System.Windows.Forms.Form

#Region "Structures"
    ''' <summary>
    ''' One of the three next trains offered on the luggage panel. An empty trainID means the slot
    ''' has no train.
    ''' </summary>
    Public Structure trainType
        Dim trainID As String
    End Structure
#End Region

    Dim selectedSpecial As Integer   'allSpecials index of the chosen special, -1 for none

#Region "Keypads"

    ''' <summary>
    ''' Adds a keypad digit to a text box. MaxLength only limits typing, so it is checked here.
    ''' </summary>
    Private Sub keypadDigit(ByVal box As TextBox, ByVal digit As String)
        If box.TextLength >= box.MaxLength Then Exit Sub
        box.Text = box.Text + digit
    End Sub

    ''' <summary>
    ''' Adds a keypad digit to a dd/mm/yyyy date or hh:mm time box, putting in the separator after
    ''' each two-digit part: 0, 7 gives "07/".
    ''' </summary>
    Private Sub keypadDateDigit(ByVal box As TextBox, ByVal digit As String, ByVal separator As String)
        If box.TextLength >= box.MaxLength Then Exit Sub
        box.Text = box.Text + digit
        If (box.TextLength = 2 Or box.TextLength = 5) And box.TextLength < box.MaxLength Then
            box.Text = box.Text + separator
        End If
    End Sub

    Public Sub ReturnButton1(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The travel keypad fills the return date, then the flight time once the date is full.
        If fw = FocusWidget.FlightTime Or txtReturnDate.TextLength >= txtReturnDate.MaxLength Then
            keypadDateDigit(txtFlightTime, sender.tag, ":")
        Else
            keypadDateDigit(txtReturnDate, sender.tag, "/")
        End If

    End Sub

    Public Sub ReturnButton2(ByVal sender As Object, ByVal e As System.EventArgs)

        If fw = FocusWidget.FlightTime2 Or txtReturnDate2.TextLength >= txtReturnDate2.MaxLength Then
            keypadDateDigit(txtFlightTime2, sender.tag, ":")
        Else
            keypadDateDigit(txtReturnDate2, sender.tag, "/")
        End If

    End Sub

    Public Sub OCTTR(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtRTTOC, sender.tag)
    End Sub

    Public Sub OCRTTR(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtRTTROC, sender.tag)
    End Sub

    Public Sub OCTT(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtOCTT, sender.tag)
    End Sub

    Public Sub OCSQR(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtOCSQR, sender.tag)
    End Sub

    Public Sub OCAC(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtOCAC, sender.tag)
    End Sub

    Public Sub OCRQR(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtOCRQR, sender.tag)
    End Sub

    Public Sub PostButton(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtPostcode, sender.tag)
    End Sub

    Public Sub ScanButton(ByVal sender As Object, ByVal e As System.EventArgs)
        keypadDigit(txtScan, sender.tag)
    End Sub

    Public Sub LetterButton2(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myTag As String = sender.tag

        ' Capitalised as LetterButton1 does names: the first letter and any letter after a space
        ' or apostrophe.
        If txtPrivateAddress.Text = "" Then
            txtPrivateAddress.Text = myTag.ToUpper
        Else
            Dim lastChar As String = txtPrivateAddress.Text.Substring(txtPrivateAddress.TextLength - 1, 1)
            If lastChar = " " Or lastChar = "'" Then
                txtPrivateAddress.Text = txtPrivateAddress.Text + myTag.ToUpper
            Else
                txtPrivateAddress.Text = txtPrivateAddress.Text + myTag
            End If
        End If

    End Sub

#End Region

#Region "Luggage and Trains"

    ''' <summary>
    ''' Button n of a luggage pad stands for n pieces, so only the chosen count is lit.
    ''' </summary>
    Private Sub showLuggage(ByVal buttons As ButtonArray, ByVal count As Integer)
        For x As Integer = 0 To 9
            buttons(x).BackColor = Color.Navy
        Next
        buttons(count).BackColor = Color.DodgerBlue
    End Sub

    Public Sub LuggageOversizeButton(ByVal sender As Object, ByVal e As System.EventArgs)
        luggageOversize = CInt(sender.tag)
        showLuggage(oversizeButtons, luggageOversize)
    End Sub

    Public Sub LuggageLargeButton(ByVal sender As Object, ByVal e As System.EventArgs)
        luggageLarge = CInt(sender.tag)
        showLuggage(largeButtons, luggageLarge)
    End Sub

    Public Sub LuggageMediumButton(ByVal sender As Object, ByVal e As System.EventArgs)
        luggageMedium = CInt(sender.tag)
        showLuggage(mediumButtons, luggageMedium)
    End Sub

    Public Sub LuggageSmallButton(ByVal sender As Object, ByVal e As System.EventArgs)
        luggageSmall = CInt(sender.tag)
        showLuggage(smallButtons, luggageSmall)
    End Sub

    Public Sub TrainSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myIndex As Integer = CInt(sender.tag)

        ' A slot with no train loaded can not be chosen.
        If trainIDs(myIndex).trainID = "" Then Exit Sub

        selectedTrain = myIndex
        For x As Integer = 0 To 2
            trainButtons(x).BackColor = Color.DarkSlateGray
        Next
        trainButtons(myIndex).BackColor = Color.DodgerBlue

    End Sub

#End Region

#Region "Accommodation"

    Public Sub AccomodationLetter(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myWeb As New Web

        Me.Cursor = Cursors.WaitCursor
        myWeb.Action = "Contacts"
        ' The tag lists the first letters the button covers, e.g. "D|E|F".
        myWeb.ExtraArgs = "&ContactAction=AccomLetters&Letters=" & sender.tag
        myWeb.ConnectToWebServer()

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        allAccom = Nothing
        accomCount = 0
        accomPageCount = 0

        ' One house a line: name|address line 1|address line 2|suburb. An empty reply means no
        ' house matches.
        If myWeb.serverMessage <> "" Then
            Dim accomLines() As String = myWeb.serverMessage.Split(CType(vbLf, Char))
            For i As Integer = 0 To accomLines.GetUpperBound(0)
                Dim s() As String = accomLines(i).Split(CType("|", Char))
                ReDim Preserve allAccom(accomCount)
                allAccom(accomCount).name = s(0)
                allAccom(accomCount).address = Trim(s(1) & " " & s(2))
                allAccom(accomCount).suburb = s(3)
                accomCount += 1
            Next
        End If
        myWeb = Nothing

        For x As Integer = 0 To 12
            accomLetters(x).BackColor = Color.Navy
        Next
        sender.BackColor = Color.DodgerBlue

        drawAccommodation()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shows the current page of 18 houses, as drawBookings shows ten bookings a page.
    ''' </summary>
    Private Sub drawAccommodation()
        Dim myCount As Integer
        Dim myIndex As Integer

        cmdPreviousAccom.Visible = False
        cmdMoreAccom.Visible = False

        For myCount = accomPageCount * 18 To (accomPageCount * 18) + 17
            myIndex = myCount - (accomPageCount * 18)
            If myCount < accomCount Then
                accomName(myIndex).Text = allAccom(myCount).name.Replace("&", "&&")
                accomAddress(myIndex).Text = allAccom(myCount).address.Replace("&", "&&")
                accomSuburb(myIndex).Text = allAccom(myCount).suburb.Replace("&", "&&")
                accomName(myIndex).Visible = True
                accomAddress(myIndex).Visible = True
                accomSuburb(myIndex).Visible = True
                accomButtons(myIndex).Visible = True
                ' The chosen house stays lit when its page is shown again.
                If allAccom(myCount).name = accommodationName Then
                    accomButtons(myIndex).BackColor = Color.DodgerBlue
                Else
                    accomButtons(myIndex).BackColor = Color.DarkMagenta
                End If
            Else
                accomName(myIndex).Visible = False
                accomAddress(myIndex).Visible = False
                accomSuburb(myIndex).Visible = False
                accomButtons(myIndex).Visible = False
            End If
        Next

        If accomPageCount > 0 Then cmdPreviousAccom.Visible = True
        If accomCount > ((accomPageCount + 1) * 18) Then cmdMoreAccom.Visible = True

    End Sub

    Public Sub AccomodationSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The tag is the row 0 to 17 on the current page.
        Dim myIndex As Integer = CInt(sender.tag) + (accomPageCount * 18)

        accommodationName = allAccom(myIndex).name
        accommodationAddress = allAccom(myIndex).address
        accommodationSuburb = allAccom(myIndex).suburb

        labNotificationAccommodation.Text = accommodationName.Replace("&", "&&")
        labNotificationAddress.Text = accommodationAddress.Replace("&", "&&")
        labNotificationSuburb.Text = accommodationSuburb.Replace("&", "&&")
        labNotificationAccommodation.Visible = True
        labNotificationAddress.Visible = True
        labNotificationSuburb.Visible = True

        For x As Integer = 0 To 17
            accomButtons(x).BackColor = Color.DarkMagenta
        Next
        sender.BackColor = Color.DodgerBlue

    End Sub

    Public Sub SuburbLetter(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myWeb As New Web

        Me.Cursor = Cursors.WaitCursor
        myWeb.Action = "Suburbs"
        myWeb.ExtraArgs = "&SuburbAction=Load"
        myWeb.ConnectToWebServer()

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The tag lists the first letters the button covers, e.g. "C|D".
        Dim letters() As String = sender.tag.ToString.Split(CType("|", Char))

        suburbs = Nothing
        suburbCount = 0

        ' Each line is id|name. Only names starting with one of the letters are kept, at most
        ' one for each of the 14 suburb buttons.
        If myWeb.serverMessage <> "" Then
            Dim suburbLines() As String = myWeb.serverMessage.Split(CType(vbLf, Char))
            For i As Integer = 0 To suburbLines.GetUpperBound(0)
                Dim s() As String = suburbLines(i).Split(CType("|", Char))
                If s(1) <> "" Then
                    If Array.IndexOf(letters, s(1).Substring(0, 1).ToUpper) >= 0 Then
                        ReDim Preserve suburbs(suburbCount)
                        suburbs(suburbCount) = s(1)
                        suburbCount += 1
                        If suburbCount = 14 Then Exit For
                    End If
                End If
            Next
        End If
        myWeb = Nothing

        For x As Integer = 0 To 8
            suburbLetters(x).BackColor = Color.DarkGreen
        Next
        sender.BackColor = Color.DodgerBlue

        For x As Integer = 0 To 13
            suburbButtons(x).BackColor = Color.Teal
            If x < suburbCount Then
                suburbButtons(x).Text = suburbs(x).Replace("&", "&&")
                suburbButtons(x).Visible = True
                If suburbs(x) = accommodationSuburb Then suburbButtons(x).BackColor = Color.DodgerBlue
            Else
                suburbButtons(x).Visible = False
            End If
        Next

        Me.Cursor = Cursors.Default

    End Sub

    Public Sub SuburbSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        accommodationSuburb = suburbs(CInt(sender.tag))

        For x As Integer = 0 To 13
            suburbButtons(x).BackColor = Color.Teal
        Next
        sender.BackColor = Color.DodgerBlue

    End Sub

#End Region

#Region "Specials"

    ''' <summary>
    ''' Shows the fare specials the party qualifies for. Button x always stands for allSpecials(x),
    ''' so its Tag is the special's index.
    ''' </summary>
    Private Sub organiseSpecials()

        ' As on frmDRADETOWalkUp, an entered voucher leaves the specials as they are, and only
        ' Jalnonia Connect airport trips have specials.
        If txtVoucher.Text <> "" Then Exit Sub
        If myJourneyType <> JourneyType.JalnoniaConnectSingleAirport And myJourneyType <> JourneyType.JalnoniaConnectReturnAirport Then Exit Sub

        For x As Integer = 0 To 5
            Dim offered As Boolean = False
            ' Both counts must meet the special's minimums.
            If x < specialCount Then
                If adults >= allSpecials(x).minAdults And children >= allSpecials(x).minChildren Then
                    offered = True
                End If
            End If

            If offered Then
                specialButtons(x).Text = allSpecials(x).specialName.Replace("&", "&&")
                specialDates(x).Text = allSpecials(x).specialDate
            ElseIf selectedSpecial = x Then
                ' A party that no longer qualifies loses the special it had chosen.
                selectedSpecial = -1
            End If
            specialButtons(x).Visible = offered
            specialDates(x).Visible = offered

            If selectedSpecial = x Then
                specialButtons(x).BackColor = Color.DodgerBlue
            Else
                specialButtons(x).BackColor = Color.Navy
            End If
        Next

    End Sub

    Public Sub SpecialButton(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myIndex As Integer = CInt(sender.tag)

        ' Tapping the chosen special again clears it, as the passenger buttons do.
        If myIndex = selectedSpecial Then
            selectedSpecial = -1
            specialButtons(myIndex).BackColor = Color.Navy
        Else
            selectedSpecial = myIndex
            For x As Integer = 0 To 5
                specialButtons(x).BackColor = Color.Navy
            Next
            specialButtons(myIndex).BackColor = Color.DodgerBlue
        End If

    End Sub

    ''' <summary>
    ''' Shows one start-page button for each QR special that loadBookings fetched; the rest stay
    ''' hidden.
    ''' </summary>
    Private Sub setupQRSpecials()

        For x As Integer = 0 To 7
            If x < specialQRCount Then
                qrSpecialButtons(x).Text = allQRSpecialNames(x).Replace("&", "&&")
                qrSpecialButtons(x).Visible = True
            Else
                qrSpecialButtons(x).Visible = False
            End If
        Next

    End Sub

    Public Sub QRSpecialButton(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myIndex As Integer = CInt(sender.tag)

        ' The dialog reads the special from remoteID and remoteName and records the sale itself.
        remoteID = allQRSpecialIDs(myIndex)
        remoteName = allQRSpecialNames(myIndex)
        frmTouchScreenSpecials.ShowDialog()

    End Sub

#End Region

End Class
