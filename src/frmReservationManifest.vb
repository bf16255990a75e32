''' <summary>
''' The day's arrivals manifest: every booking the server lists for one travel date in the
''' chosen display mode. Each row's Tag holds its reservation number.
''' </summary>
Public Class frmReservationManifest

    ''' <summary>
    ''' Offset in days from Today, as in frmPreGCTravel, so the shown date is recomputed from
    ''' Today on every load.
    ''' </summary>
    Private daysMoved As Integer
    Private secondCount As Integer
    Private lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' The next list row to print; it carries over from one printed page to the next.
    ''' </summary>
    Private printRow As Integer

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmReservationManifest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Created before loadManifest, which sets SortColumn on it.
        lvwColumnSorter = New ListViewColumnSorter()
        lv.ListViewItemSorter = lvwColumnSorter

        daysMoved = 0
        setDateLabel()
        loadManifest()
        secondCount = 0
    End Sub

    Private Sub frmReservationManifest_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Save and Print route to this form only while it is the active one.
        frmMain.mnuSave.Enabled = True
        frmMain.mnuPrint.Enabled = True
    End Sub

    Private Sub frmReservationManifest_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
        frmMain.mnuPrint.Enabled = False
    End Sub

    Public Sub loadManifest()

        lv.Items.Clear()
        ' The sorter is detached while rows are added and attached again once at the end.
        lv.ListViewItemSorter = Nothing

        Dim d As String = Today.AddDays(daysMoved).ToString("dd/MM/yyyy")

        Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Manifest"
        w.ExtraArgs = "&SubAction=Load&ManifestDate=" & d & "&ManifestMode=" & My.Settings.manifestDisplayMode.ToString
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Cursor = Cursors.Default
            Exit Sub
        End If

        If w.serverMessage = "" Then
            w = Nothing
            secondCount = 0
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is one booking with the same eleven "|" fields that frmPrebookedTravel reads:
        ' 0 reservation number, 3 service code, 4 party name, 5 voucher, 6 flight, 7 pax,
        ' 8 arrival time, 9 transfer flag ("Y") and 10 processed ("No" until processed).
        Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
        w = Nothing

        lv.BeginUpdate()
        For n As Integer = 0 To lines.GetUpperBound(0)
            Dim f() As String = lines(n).Split("|"c)
            Dim li As ListViewItem = lv.Items.Add(" " & f(0))
            li.Tag = f(0)
            li.SubItems.Add(getServiceName(f(3)))
            li.SubItems.Add(f(4))
            li.SubItems.Add(f(7))
            li.SubItems.Add(f(5))
            li.SubItems.Add(f(6))
            li.SubItems.Add(f(8))
            li.SubItems.Add(f(10))

            If f(9) = "Y" Then li.BackColor = Color.Wheat
            If f(10) <> "No" Then li.ForeColor = Color.Gray
        Next

        secondCount = 0

        lv.ListViewItemSorter = lvwColumnSorter
        ' Every load sorts by arrival time, the order the manifest is worked in.
        lvwColumnSorter.SortColumn = 6
        lvwColumnSorter.Order = SortOrder.Ascending
        lv.Sort()
        lv.EndUpdate()

        Cursor = Cursors.Default

    End Sub

    Private Sub setDateLabel()
        labDate.Text = Today.AddDays(daysMoved).ToLongDateString
    End Sub

    Private Sub cmdToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdToday.Click
        daysMoved = 0
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub cmdPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrevious.Click
        daysMoved -= 1
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        daysMoved += 1
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        If frmReservationManifestDate.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        daysMoved = DateDiff(DateInterval.Day, Today.Date, CDate(frmReservationManifestDate.txtDate.Text))
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub cmdDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplay.Click
        ' The dialog stores the chosen mode in My.Settings.manifestDisplayMode, which loadManifest
        ' sends.
        If frmReservationManifestDisplay.ShowDialog() = Windows.Forms.DialogResult.OK Then
            loadManifest()
        End If
    End Sub

    Private Sub cmdPictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPictures.Click
        frmManifestPictures.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        secondCount += 1
        ' One tick a second, so the manifest reloads every five minutes.
        If secondCount >= 300 Then
            loadManifest()
            secondCount = 0
        End If
    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        If e.Column = lvwColumnSorter.SortColumn Then
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        lv.Sort()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        loadBooking()
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        loadBooking()
    End Sub

    Private Sub loadBooking()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        Dim sid As String = CStr(lv.SelectedItems(0).Tag)

        ' A booking already open is brought forward instead of opening a second copy.
        For i As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms(i) Is frmReservation Then
                Dim f As frmReservation = CType(My.Application.OpenForms(i), frmReservation)
                If f.reservationID = sid Then
                    f.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        Me.Cursor = Cursors.WaitCursor
        frmMain.Cursor = Cursors.WaitCursor

        remoteID = sid
        Dim frmBooking As New frmReservation
        frmBooking.MdiParent = frmMain
        frmBooking.Show()
        frmBooking.BringToFront()

        Me.Cursor = Cursors.Default
        frmMain.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Drops a cancelled booking from the list without reloading it.
    ''' </summary>
    Public Sub remoteDelete(ByVal reservationID As String)
        For i As Integer = 0 To lv.Items.Count - 1
            If CStr(lv.Items(i).Tag) = reservationID Then
                lv.Items(i).Remove()
                Exit For
            End If
        Next
    End Sub

    Public Sub saveManifest(ByVal fileName As String)
        Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Manifest for " & labDate.Text)
        Cursor = Cursors.Default
    End Sub

    Public Sub printManifest()

        If lv.Items.Count = 0 Then
            MsgBox("There are no bookings on this manifest to print!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The dialog starts from the document's settings, so the last printer chosen is offered
        ' again.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False

        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
            Cursor = Cursors.Default
        End If

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' The manifest columns need the width of a landscape page.
        PrintDocument1.DefaultPageSettings.Landscape = True
        printRow = 0
    End Sub

    ''' <summary>
    ''' Prints the list as shown, one line a row, with the list's columns scaled to the page
    ''' width. Rows that do not fit go on the next page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        Dim titleFont As New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)
        Dim headFont As New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point)
        Dim rowFont As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)

        Dim area As Rectangle = e.MarginBounds
        Dim y As Single = area.Top
        Dim rowHeight As Single = rowFont.GetHeight(e.Graphics) + 4

        e.Graphics.DrawString("Manifest for " & labDate.Text, titleFont, Brushes.Black, area.Left, y)
        y += titleFont.GetHeight(e.Graphics) + 8

        ' Column edges follow the list's own widths, scaled to fill the printable width.
        Dim totalWidth As Integer = 0
        For c As Integer = 0 To lv.Columns.Count - 1
            totalWidth += lv.Columns(c).Width
        Next
        Dim scale As Single = CSng(area.Width / totalWidth)
        Dim lefts(lv.Columns.Count - 1) As Single
        Dim x As Single = area.Left
        For c As Integer = 0 To lv.Columns.Count - 1
            lefts(c) = x
            x += lv.Columns(c).Width * scale
        Next

        For c As Integer = 0 To lv.Columns.Count - 1
            e.Graphics.DrawString(fitted(e.Graphics, lv.Columns(c).Text, headFont, lv.Columns(c).Width * scale), headFont, Brushes.Black, lefts(c), y)
        Next
        y += rowHeight
        e.Graphics.DrawLine(Pens.Black, area.Left, y - 2, area.Right, y - 2)

        Do While printRow < lv.Items.Count AndAlso y + rowHeight <= area.Bottom
            Dim li As ListViewItem = lv.Items(printRow)
            For c As Integer = 0 To lv.Columns.Count - 1
                e.Graphics.DrawString(fitted(e.Graphics, li.SubItems(c).Text.Trim, rowFont, lv.Columns(c).Width * scale), rowFont, Brushes.Black, lefts(c), y)
            Next
            y += rowHeight
            printRow += 1
        Loop

        titleFont.Dispose()
        headFont.Dispose()
        rowFont.Dispose()

        e.HasMorePages = printRow < lv.Items.Count

    End Sub

    ''' <summary>
    ''' The text cut short to the column's width; drawn at a point, as a printer's page draws no text
    ''' inside a clipping rectangle under Mono.
    ''' </summary>
    Private Function fitted(ByVal g As Graphics, ByVal text As String, ByVal f As Font, ByVal width As Single) As String
        Do While text.Length > 0 AndAlso g.MeasureString(text, f).Width > width
            text = text.Substring(0, text.Length - 1)
        Loop
        Return text
    End Function

    ''' <summary>
    ''' Unlisted codes give an empty Service column.
    ''' </summary>
    Private Function getServiceName(ByVal serviceCode As String) As String
        getServiceName = ""

        Select Case serviceCode
            Case "0"
                getServiceName = "Jalnonia Connect - Single from the Airport"
            Case "1"
                getServiceName = "Jalnonia Connect - Single from the Gold Coast"
            Case "2"
                getServiceName = "Jalnonia Connect - Return from the Airport"
            Case "3"
                getServiceName = "Jalnonia Connect - Return from the Gold Coast"
            Case "4"
                getServiceName = "Jalnonia Direct - Single from the Airport"
            Case "5"
                getServiceName = "Jalnonia Direct - Single from the Gold Coast"
            Case "6"
                getServiceName = "Jalnonia Direct - Return from the Airport"
            Case "7"
                getServiceName = "Jalnonia Direct - Return from the Gold Coast"
            Case "8"
                getServiceName = "Suburban Travel - Single to Station"
            Case "9"
                getServiceName = "Suburban Travel - Return to Station"
            Case "10"
                getServiceName = "SmartPass - 3 Days"
            Case "11"
                getServiceName = "SmartPass - 5 Days"
            Case "12"
                getServiceName = "SmartPass - 7 Days"
            Case "13"
                getServiceName = "SmartPass - 10 Days"
            Case "14"
                getServiceName = "SmartPass - 14 Days"
            Case "15"
                getServiceName = "Single Terminal Transfer"
            Case "16"
                getServiceName = "Return Terminal Transfer"
            Case "17"
                getServiceName = "FunPass - 3 Days"
            Case "18"
                getServiceName = "FunPass - 5 Days"
            Case "19"
                getServiceName = "FunPass - 7 Days"
            Case "20"
                getServiceName = "FunPass - 10 Days"
            Case "21"
                getServiceName = "FunPass - 14 Days"
            Case "22"
                getServiceName = "BrisbanePass"
            Case "30"
                getServiceName = "ToowoombaPass"
            Case "31"
                getServiceName = "Single E-Ticket Airport to CBD"
            Case "32"
                getServiceName = "Single E-Ticket CBD to Airport"
            Case "33"
                getServiceName = "Return E-Ticket Airport to CBD"
            Case "34"
                getServiceName = "Return E-Ticket CBD to Airport"
        End Select
    End Function

End Class
