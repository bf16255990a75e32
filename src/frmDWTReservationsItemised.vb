''' <summary>
''' Lets the user choose which reservation columns, filters and up to two sort keys to request from
''' the web server, then writes the returned rows to a spreadsheet file on a background worker. On
''' load, resetGUI sets the default column ticks and placeholder lists, and a LoadItemised request
''' fills the travel agent, creator, category, affiliate and promo code lists. cmdOK_Click validates
''' the dates and sorts, turns the four checklists into T-number flags plus a pipe-separated header
''' list, adds the criteria and sort arguments, asks for a file name and hands the three strings to
''' the thread worker. thread_DoWork fetches the rows and writes headers and cells through the Excel
''' class, and thread_RunWorkerCompleted re-enables the form and shows any error.
''' lbClasses_ItemCheck keeps both sort lists in step with the ticked columns.
''' </summary>
Public Class frmDWTReservationsItemised

    ''' <summary>
    ''' Closes the form without sending anything. cmdOK_Click disables this button while an export
    ''' is running, so this handler cannot close the form until thread_RunWorkerCompleted has
    ''' enabled it again.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Puts every list and field back to its starting state and is called first in the Load
    ''' handler. Each index below must match the item order of the checklists as set up in the
    ''' designer, because cmdOK_Click reads the same indices to pick the T flag and the header text;
    ''' inserting an item in a list shifts every later index in both methods.
    ''' </summary>
    Private Sub resetGUI()

        'Fields
        lbRes1.SetItemChecked(0, True) 'reservation number
        lbRes1.SetItemChecked(1, False) 'creator
        lbRes1.SetItemChecked(2, False) 'booking date
        lbRes1.SetItemChecked(3, False) 'cancellation date
        lbRes1.SetItemChecked(4, False) 'cancellation comments
        lbRes1.SetItemChecked(5, False) 'active status
        lbRes1.SetItemChecked(6, True) 'travel agent / affilliate
        lbRes1.SetItemChecked(7, False) 'market category
        lbRes1.SetItemChecked(8, False) 'market segement
        lbRes1.SetItemChecked(9, False) 'sale method
        lbRes1.SetItemChecked(10, True) 'product type
        lbRes1.SetItemChecked(11, True) 'voucher number
        lbRes1.SetItemChecked(12, True) 'party name
        lbRes1.SetItemChecked(13, False) 'adults
        lbRes1.SetItemChecked(14, False) 'concession
        lbRes1.SetItemChecked(15, False) 'children
        lbRes1.SetItemChecked(16, False) 'infants
        lbRes1.SetItemChecked(17, False) 'conference
        lbRes1.SetItemChecked(18, False) 'phone number
        lbRes1.SetItemChecked(19, False) 'mobile number
        lbRes1.SetItemChecked(20, False) 'email
        lbRes1.SetItemChecked(21, False) 'passenger comments
        lbRes1.SetItemChecked(22, False) 'promo code

        ' lbRes2 and lbRes3 hold the same thirteen trip fields in the same order; of these only
        ' the travel date in lbRes2 starts ticked.
        lbRes2.SetItemChecked(0, False) 'trip id
        lbRes2.SetItemChecked(1, True) 'travel date
        lbRes2.SetItemChecked(2, False) 'terminal
        lbRes2.SetItemChecked(3, False) 'flight number
        lbRes2.SetItemChecked(4, False) 'flight time
        lbRes2.SetItemChecked(5, False) 'station
        lbRes2.SetItemChecked(6, False) 'car type
        lbRes2.SetItemChecked(7, False) 'direction of travel
        lbRes2.SetItemChecked(8, False) 'accommodation_name
        lbRes2.SetItemChecked(9, False) 'accommodation address 1
        lbRes2.SetItemChecked(10, False) 'accommodation address 2
        lbRes2.SetItemChecked(11, False) 'accommodation suburb
        lbRes2.SetItemChecked(12, False) 'travel by con-x-ion

        ' Every item in lbRes3 starts unticked. cmdOK_Click sends its ticks as T36 to T48, right
        ' after the T23 to T35 range used by lbRes2.
        lbRes3.SetItemChecked(0, False) 'trip id
        lbRes3.SetItemChecked(1, False) 'travel date
        lbRes3.SetItemChecked(2, False) 'terminal
        lbRes3.SetItemChecked(3, False) 'flight number
        lbRes3.SetItemChecked(4, False) 'flight time
        lbRes3.SetItemChecked(5, False) 'station
        lbRes3.SetItemChecked(6, False) 'car type
        lbRes3.SetItemChecked(7, False) 'direction of travel
        lbRes3.SetItemChecked(8, False) 'accommodation_name
        lbRes3.SetItemChecked(9, False) 'accommodation address 1
        lbRes3.SetItemChecked(10, False) 'accommodation address 2
        lbRes3.SetItemChecked(11, False) 'accommodation suburb
        lbRes3.SetItemChecked(12, False) 'travel by con-x-ion

        ' lbRes4 holds its charges in groups of three, in the order no GST, GST only, including
        ' GST. Only the GST-inclusive total charge, commission and invoiced amount start ticked.
        lbRes4.SetItemChecked(0, False) 'total charge nogst
        lbRes4.SetItemChecked(1, False) 'total charge gst
        lbRes4.SetItemChecked(2, True) 'total charge
        lbRes4.SetItemChecked(3, False) 'calculated charge nogst
        lbRes4.SetItemChecked(4, False) 'calculated charge gst
        lbRes4.SetItemChecked(5, False) 'calculated charge
        lbRes4.SetItemChecked(6, False) 'commission nogst
        lbRes4.SetItemChecked(7, False) 'commission gst
        lbRes4.SetItemChecked(8, True) 'commission 
        lbRes4.SetItemChecked(9, False) 'invoiced amount nogst
        lbRes4.SetItemChecked(10, False) 'invoiced amount gst
        lbRes4.SetItemChecked(11, True) 'invoiced amount
        lbRes4.SetItemChecked(12, False) 'payment status
        lbRes4.SetItemChecked(13, False) 'payment comments
        lbRes4.SetItemChecked(14, False) 'upgrade amount nogst
        lbRes4.SetItemChecked(15, False) 'upgrade amount gst
        lbRes4.SetItemChecked(16, False) 'upgrade amount
        lbRes4.SetItemChecked(17, False) 'conxion1_charge nogst
        lbRes4.SetItemChecked(18, False) 'conxion1_charge gst
        lbRes4.SetItemChecked(19, False) 'conxion1_charge
        lbRes4.SetItemChecked(20, False) 'conxion2_charge nogst
        lbRes4.SetItemChecked(21, False) 'conxion2_charge gst
        lbRes4.SetItemChecked(22, False) 'conxion2_charge
        lbRes4.SetItemChecked(23, False) 'jalnoniadirect_charge nogst
        lbRes4.SetItemChecked(24, False) 'jalnoniadirect_charge gst
        lbRes4.SetItemChecked(25, False) 'jalnoniadirect_charge
        lbRes4.SetItemChecked(26, False) 'smartpass_charge nogst
        lbRes4.SetItemChecked(27, False) 'smartpass_charge gst
        lbRes4.SetItemChecked(28, False) 'smartpass_charge
        lbRes4.SetItemChecked(29, False) 'funpass_charge nogst
        lbRes4.SetItemChecked(30, False) 'funpass_charge gst
        lbRes4.SetItemChecked(31, False) 'funpass_charge
        lbRes4.SetItemChecked(32, False) 'limo1_charge nogst
        lbRes4.SetItemChecked(33, False) 'limo1_charge gst
        lbRes4.SetItemChecked(34, False) 'limo1_charge
        lbRes4.SetItemChecked(35, False) 'limo2_charge nogst
        lbRes4.SetItemChecked(36, False) 'limo2_charge gst
        lbRes4.SetItemChecked(37, False) 'limo2_charge
        lbRes4.SetItemChecked(38, False) 'brisbanepass_charge nogst
        lbRes4.SetItemChecked(39, False) 'brisbanepass_charge gst
        lbRes4.SetItemChecked(40, False) 'brisbanepass_charge
        lbRes4.SetItemChecked(41, False) 'toowoombapass_charge nogst
        lbRes4.SetItemChecked(42, False) 'toowoombapass_charge gst
        lbRes4.SetItemChecked(43, False) 'toowoombapass_charge

        'section 3
        comTravelAgent.Items.Clear()
        comTravelAgent.Items.Add("Select One") 'make sure select one is the first item
        ' These two fixed entries are sent to the server as literal TravelAgent values, just like
        ' any agent name, because cmdOK_Click only skips the placeholder text.
        comTravelAgent.Items.Add("Any Travel Agent")
        comTravelAgent.Items.Add("No Travel Agent")
        comAffiliate.Items.Clear()
        comAffiliate.Items.Add("Select One") 'make sure select one is the first item
        ' These four combos get their items from the designer. cmdOK_Click leaves a filter out of
        ' the request only when the combo's text is exactly "Select One", so whatever entry sits
        ' at the index chosen here decides whether a filter is sent by default.
        comProduct.SelectedIndex = 0
        comMethod.SelectedIndex = 0
        comPaymentStatus.SelectedIndex = 0
        ' comActive starts on its second entry rather than its first. Unless the user changes it,
        ' that entry's text goes into each request as the Active filter whenever it differs from
        ' the placeholder.
        comActive.SelectedIndex = 1
        comCreator.Items.Clear()
        comCreator.Items.Add("Select One") 'make sure select one is the first item
        comCategory.Items.Clear()
        comCategory.Items.Add("Select One") 'make sure select one is the first item
        ' These three categories are fixed. Any categories the server returns are appended after
        ' them in the Load handler.
        comCategory.Items.Add("Phone")
        comCategory.Items.Add("Walk-Up")
        comCategory.Items.Add("Website")
        comPromoCode.Items.Clear()
        comPromoCode.Items.Add("Select One")
        ' Both travel dates default to today as dd/MM/yyyy, which is 2+1+2+1+4 = 10 characters and
        ' so passes the length check in cmdOK_Click. The booking dates are left empty, so no
        ' booking range is sent unless the user fills one in.
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
        txtBookingDate1.Text = ""
        txtBookingDate2.Text = ""
        ' The sort lists are rebuilt as the placeholder plus one label for each column ticked
        ' above. Each label must match the checklist item text exactly: lbClasses_ItemCheck
        ' removes entries by text, and the Select Case blocks in cmdOK_Click map these same
        ' strings to column names.
        comSort1.Items.Clear()
        comSort2.Items.Clear()
        comSort1.Items.Add("Select One")
        comSort2.Items.Add("Select One")
        comSort1.Items.Add("Reservation Number")
        comSort2.Items.Add("Reservation Number")
        comSort1.Items.Add("Travel Agent / Affiliate")
        comSort2.Items.Add("Travel Agent / Affiliate")
        comSort1.Items.Add("Product Type")
        comSort2.Items.Add("Product Type")
        comSort1.Items.Add("Voucher Number")
        comSort2.Items.Add("Voucher Number")
        comSort1.Items.Add("Party Name")
        comSort2.Items.Add("Party Name")
        comSort1.Items.Add("Travel Date")
        comSort2.Items.Add("Travel Date")
        comSort1.Items.Add("Total Charge (inc GST)")
        comSort2.Items.Add("Total Charge (inc GST)")
        comSort1.Items.Add("Travel Agent Commission (inc GST)")
        comSort2.Items.Add("Travel Agent Commission (inc GST)")
        comSort1.Items.Add("Invoiced Amount (inc GST)")
        comSort2.Items.Add("Invoiced Amount (inc GST)")
        ' IndexOf finds the placeholder at index 0 because it was added first. This leaves both
        ' sorts unset until the user picks one.
        comSort1.SelectedIndex = comSort1.Items.IndexOf("Select One")
        comSort2.SelectedIndex = comSort2.Items.IndexOf("Select One")

    End Sub

    ''' <summary>
    ''' Resets the form, then asks the server for the lookup lists with SubAction LoadItemised. If
    ''' the request fails, the server message is shown and the form keeps only the fixed entries
    ''' from resetGUI.
    ''' </summary>
    Private Sub frmDWTReservationsItemised_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim server As Web
        Dim resultItems(), searchItems() As String
        Dim sourceList As Windows.Forms.AutoCompleteStringCollection

        resetGUI()
        server = New Web
        With server
            .Action = "DWTReservations"
            .ExtraArgs = "&SubAction=LoadItemised"
            .ConnectToWebServer()
            If .result = False Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                server = Nothing
                Exit Sub
            End If
        End With
        resultItems = server.serverMessage.Split(Chr(10))
        If resultItems(0) <> "" Then
            searchItems = Split(resultItems(0), "|")
            comTravelAgent.Items.AddRange(searchItems)
            'now add custom source to travel agent
            sourceList = New AutoCompleteStringCollection
            sourceList.AddRange(searchItems)
            sourceList.Add("Select One")
            sourceList.Add("Any Travel Agent")
            sourceList.Add("No Travel Agent")
            comTravelAgent.AutoCompleteCustomSource = sourceList
            sourceList = Nothing
        End If
        If resultItems(1) <> "" Then
            searchItems = Split(resultItems(1), "|")
            ' Creators are appended after the placeholder and get their own autocomplete source,
            ' which also includes the placeholder.
            comCreator.Items.AddRange(searchItems)
            'now add custom source to creator
            sourceList = New AutoCompleteStringCollection
            sourceList.AddRange(searchItems)
            sourceList.Add("Select One")
            comCreator.AutoCompleteCustomSource = sourceList
            sourceList = Nothing
        End If
        If resultItems(2) <> "" Then
            ' Categories are appended after Phone, Walk-Up and Website, and this combo gets no
            ' autocomplete source.
            searchItems = Split(resultItems(2), "|")
            comCategory.Items.AddRange(searchItems)
        End If
        If resultItems(3) <> "" Then
            searchItems = Split(resultItems(3), "|")
            ' Affiliates are loaded the same way as creators: appended after the placeholder, with
            ' an autocomplete source that includes "Select One".
            comAffiliate.Items.AddRange(searchItems)
            sourceList = New AutoCompleteStringCollection
            sourceList.AddRange(searchItems)
            sourceList.Add("Select One")
            comAffiliate.AutoCompleteCustomSource = sourceList
            sourceList = Nothing
        End If
        If resultItems(4) <> "" Then
            ' Promo codes are appended without an autocomplete source.
            searchItems = Split(resultItems(4), "|")
            comPromoCode.Items.AddRange(searchItems)
        End If
        server = Nothing
        ' AddRange does not change the selection, so the placeholder is selected explicitly by
        ' text. IndexOf returns -1 if the text were missing, and that would leave the combo with
        ' no selection.
        comTravelAgent.SelectedIndex = comTravelAgent.Items.IndexOf("Select One")
        comAffiliate.SelectedIndex = comAffiliate.Items.IndexOf("Select One")
        comCreator.SelectedIndex = comCreator.Items.IndexOf("Select One")
        comCategory.SelectedIndex = comCategory.Items.IndexOf("Select One")
        comPromoCode.SelectedIndex = comPromoCode.Items.IndexOf("Select One")

    End Sub

    ''' <summary>
    ''' Opens the calendar dialog modally. On OK the travel start box takes the value of remoteName,
    ''' a variable held outside this form. Cancel leaves the box unchanged. The value is not checked
    ''' here; cmdOK_Click checks its length and IsDate later.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click

        'load calendar
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            'get date back from calendar
            txtTravelDate1.Text = remoteName
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as cmdDate1_Click, but fills the travel end date.
    ''' </summary>
    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click

        'load calendar
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            'get date back from calendar
            txtTravelDate2.Text = remoteName
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as cmdDate1_Click, but fills the booking start date.
    ''' </summary>
    Private Sub cmdDate3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate3.Click

        'load calendar
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            'get date back from calendar
            txtBookingDate1.Text = remoteName
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as cmdDate1_Click, but fills the booking end date.
    ''' </summary>
    Private Sub cmdDate4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate4.Click

        'load calendar
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            'get date back from calendar
            txtBookingDate2.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes in all four date boxes. Control characters return early so that Backspace
    ''' and clipboard shortcuts still work. Setting Handled on any other key stops it reaching the
    ''' box, so typing "a" does nothing while "1" or "/" is accepted.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress, txtBookingDate1.KeyPress, txtBookingDate2.KeyPress

        If Char.IsControl(e.KeyChar) = True Then Exit Sub

        'digits, the slash and control characters are OK, everything else is rejected.
        Select Case e.KeyChar
            Case "/", "0" To "9" 'do nothing

            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Handles leaving any of the four date boxes. The sender is the text box itself, and it is
    ''' passed to General.formatDate, the same routine cmdOK_Click runs on all four boxes before
    ''' validating.
    ''' </summary>
    Private Sub txtCreationDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBookingDate1.LostFocus, txtBookingDate2.LostFocus, txtTravelDate1.LostFocus, txtTravelDate2.LostFocus

        General.formatDate(sender)

    End Sub

    ''' <summary>
    ''' Runs the whole export request on the UI thread. It formats and validates the dates, checks
    ''' the sort choices, asks for a file name, disables the form, builds the query and header
    ''' strings from the controls, and starts the background worker. Every early exit happens before
    ''' the buttons are disabled, so nothing needs restoring on those paths.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim saveString, spreadString As String
        Dim args() As String
        Dim spreadField As String

        ' All four boxes are formatted first, so text typed into a box the user never left goes
        ' through the same routine as on LostFocus before the checks below.
        General.formatDate(txtTravelDate1)
        General.formatDate(txtTravelDate2)
        General.formatDate(txtBookingDate1)
        General.formatDate(txtBookingDate2)

        'validate
        If comSort1.Items.Count = 1 Then

            MsgBox("No fields have been selected!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)

            Exit Sub

        End If

        ' An empty date box means no filter and skips both checks. A filled box must be exactly 10
        ' characters, the length of dd/MM/yyyy, and must also pass IsDate, which reads the text
        ' using the current culture. A one-digit day gives 9 characters and is rejected even when
        ' IsDate would accept it.
        If txtTravelDate1.Text <> "" Then
            If txtTravelDate1.Text.Length <> 10 Then
                MsgBox("Invalid travel start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                ' The tab at index 2 is selected before Focus so the control that receives focus
                ' is on the page being shown. Each of the other date checks does the same.
                TabControl1.SelectedIndex = 2
                txtTravelDate1.Focus()
                Exit Sub
            End If
            If IsDate(txtTravelDate1.Text) = False Then
                MsgBox("Invalid travel start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                txtTravelDate1.Focus()
                Exit Sub
            End If
        End If

        ' The travel end date follows the same two checks. Nothing compares it with the start
        ' date, so a reversed range goes to the server unchanged.
        If txtTravelDate2.Text <> "" Then
            If txtTravelDate2.Text.Length <> 10 Then
                MsgBox("Invalid travel end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                txtTravelDate2.Focus()
                Exit Sub
            End If
            If IsDate(txtTravelDate2.Text) = False Then
                MsgBox("Invalid travel end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                txtTravelDate2.Focus()
                Exit Sub
            End If
        End If

        ' Both booking dates follow the same empty, length and IsDate rules as the travel dates.
        If txtBookingDate1.Text <> "" Then
            If txtBookingDate1.Text.Length <> 10 Then
                MsgBox("Invalid booking start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                txtBookingDate1.Focus()
                Exit Sub
            End If
            If IsDate(txtBookingDate1.Text) = False Then
                MsgBox("Invalid booking start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                txtBookingDate1.Focus()
                Exit Sub
            End If
        End If

        If txtBookingDate2.Text <> "" Then
            If txtBookingDate2.Text.Length <> 10 Then
                MsgBox("Invalid booking end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                txtBookingDate2.Focus()
                Exit Sub
            End If
            If IsDate(txtBookingDate2.Text) = False Then
                MsgBox("Invalid booking end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                txtBookingDate2.Focus()
                Exit Sub
            End If
        End If

        ' A second sort without a first is rejected. When both sorts name the same label, both are
        ' reset to the placeholder, so the request carries no sort at all rather than a repeated
        ' key. For example, picking "Party Name" twice sends neither Sort1 nor Sort2.
        If comSort1.Text = "Select One" Then
            If comSort2.Text <> "Select One" Then
                MsgBox("Invalid first sort field selected!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                TabControl1.SelectedIndex = 2
                comSort1.Focus()
                Exit Sub
            End If
        Else
            If comSort1.Text = comSort2.Text Then
                ' Setting Text to the placeholder is enough, because the sort section below reads
                ' Text and not SelectedIndex.
                comSort1.Text = "Select One"
                comSort2.Text = "Select One"
            End If
        End If

        'work out save file name
        'use savedialog control
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        'filter: added in 2.03.10
        If sd.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' The buttons stay disabled until thread_RunWorkerCompleted. Calling RunWorkerAsync again
        ' while the worker is busy would raise InvalidOperationException, and Cancel would
        ' otherwise close the form in the middle of an export.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        ' The wait cursor and Refresh make the disabled state visible before the query string is
        ' built.
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        ' The progress bar started here is stopped in thread_RunWorkerCompleted. That handler runs
        ' however the worker ends.
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        'get data
        saveString = "&SubAction=ReservationsItemised"
        'part 1 - first datatable (reservations) 
        'Section 1
        spreadString = ""
        spreadField = ""
        ' Item 0 assigns spreadField instead of appending to it. This is correct only because it
        ' is the first possible header and spreadField is still empty at this point. In lbRes1 the
        ' index i sends T(i+1), so index 12 sends T13.
        If lbRes1.GetItemChecked(0) = True Then
            saveString = saveString & "&T1=Y"
            spreadField = "Reservation Number"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(1) = True Then
            saveString = saveString & "&T2=Y"
            spreadField = spreadField & spreadString & "Creator"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(2) = True Then
            saveString = saveString & "&T3=Y"
            spreadField = spreadField & spreadString & "Booking Date"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(3) = True Then
            saveString = saveString & "&T4=Y"
            spreadField = spreadField & spreadString & "Cancellation Date"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(4) = True Then
            saveString = saveString & "&T5=Y"
            spreadField = spreadField & spreadString & "Cancellation Comments"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(5) = True Then
            saveString = saveString & "&T6=Y"
            spreadField = spreadField & spreadString & "Active"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(6) = True Then
            saveString = saveString & "&T7=Y"
            spreadField = spreadField & spreadString & "Travel Agent / Affiliate"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(7) = True Then
            saveString = saveString & "&T8=Y"
            spreadField = spreadField & spreadString & "Market Category"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(8) = True Then
            saveString = saveString & "&T9=Y"
            spreadField = spreadField & spreadString & "Market Segment"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(9) = True Then
            saveString = saveString & "&T10=Y"
            spreadField = spreadField & spreadString & "Sale Method"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(10) = True Then
            saveString = saveString & "&T11=Y"
            spreadField = spreadField & spreadString & "Product Type"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(11) = True Then
            saveString = saveString & "&T12=Y"
            spreadField = spreadField & spreadString & "Voucher Number"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(12) = True Then
            saveString = saveString & "&T13=Y"
            spreadField = spreadField & spreadString & "Party Name"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(13) = True Then
            saveString = saveString & "&T14=Y"
            spreadField = spreadField & spreadString & "Adults"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(14) = True Then
            saveString = saveString & "&T15=Y"
            spreadField = spreadField & spreadString & "Concession"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(15) = True Then
            saveString = saveString & "&T16=Y"
            spreadField = spreadField & spreadString & "Children"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(16) = True Then
            saveString = saveString & "&T17=Y"
            spreadField = spreadField & spreadString & "Infants"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(17) = True Then
            saveString = saveString & "&T18=Y"
            spreadField = spreadField & spreadString & "Conference"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(18) = True Then
            saveString = saveString & "&T19=Y"
            spreadField = spreadField & spreadString & "Phone Number"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(19) = True Then
            saveString = saveString & "&T20=Y"
            spreadField = spreadField & spreadString & "Mobile Number"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(20) = True Then
            saveString = saveString & "&T21=Y"
            spreadField = spreadField & spreadString & "Email"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(21) = True Then
            saveString = saveString & "&T22=Y"
            spreadField = spreadField & spreadString & "Passenger Comments"
            spreadString = "|"
        End If
        If lbRes1.GetItemChecked(22) = True Then
            ' The promo code breaks the numbering and sends T95 rather than T23. Its header still
            ' follows Passenger Comments, because the header order comes from the order of these
            ' checks and not from the flag number.
            saveString = saveString & "&T95=Y"
            spreadField = spreadField & spreadString & "Promo Code"
            spreadString = "|"
        End If
        'Section 2
        If lbRes2.GetItemChecked(0) = True Then
            saveString = saveString & "&T23=Y"
            spreadField = spreadField & spreadString & "Trip ID"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(1) = True Then
            saveString = saveString & "&T24=Y"
            spreadField = spreadField & spreadString & "Travel Date"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(2) = True Then
            saveString = saveString & "&T25=Y"
            spreadField = spreadField & spreadString & "Terminal"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(3) = True Then
            saveString = saveString & "&T26=Y"
            spreadField = spreadField & spreadString & "Flight Number"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(4) = True Then
            saveString = saveString & "&T27=Y"
            spreadField = spreadField & spreadString & "Flight Time"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(5) = True Then
            saveString = saveString & "&T28=Y"
            spreadField = spreadField & spreadString & "Train Station"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(6) = True Then
            saveString = saveString & "&T29=Y"
            spreadField = spreadField & spreadString & "Car Type"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(7) = True Then
            saveString = saveString & "&T30=Y"
            spreadField = spreadField & spreadString & "Direction of Travel"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(8) = True Then
            saveString = saveString & "&T31=Y"
            spreadField = spreadField & spreadString & "Accommodation_Name"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(9) = True Then
            saveString = saveString & "&T32=Y"
            spreadField = spreadField & spreadString & "Accommodation Address 1"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(10) = True Then
            saveString = saveString & "&T33=Y"
            spreadField = spreadField & spreadString & "Accommodation Address 2"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(11) = True Then
            saveString = saveString & "&T34=Y"
            spreadField = spreadField & spreadString & "Accommodation Suburb"
            spreadString = "|"
        End If
        If lbRes2.GetItemChecked(12) = True Then
            saveString = saveString & "&T35=Y"
            spreadField = spreadField & spreadString & "Travel by Con-X-ion"
            spreadString = "|"
        End If
        'Section 3
        If lbRes3.GetItemChecked(0) = True Then
            saveString = saveString & "&T36=Y"
            spreadField = spreadField & spreadString & "Trip ID"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(1) = True Then
            saveString = saveString & "&T37=Y"
            spreadField = spreadField & spreadString & "Travel Date"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(2) = True Then
            saveString = saveString & "&T38=Y"
            spreadField = spreadField & spreadString & "Terminal"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(3) = True Then
            saveString = saveString & "&T39=Y"
            spreadField = spreadField & spreadString & "Flight Number"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(4) = True Then
            saveString = saveString & "&T40=Y"
            spreadField = spreadField & spreadString & "Flight Time"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(5) = True Then
            saveString = saveString & "&T41=Y"
            spreadField = spreadField & spreadString & "Train Station"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(6) = True Then
            saveString = saveString & "&T42=Y"
            spreadField = spreadField & spreadString & "Car Type"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(7) = True Then
            saveString = saveString & "&T43=Y"
            spreadField = spreadField & spreadString & "Direction of Travel"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(8) = True Then
            saveString = saveString & "&T44=Y"
            spreadField = spreadField & spreadString & "Accommodation_Name"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(9) = True Then
            saveString = saveString & "&T45=Y"
            spreadField = spreadField & spreadString & "Accommodation Address 1"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(10) = True Then
            saveString = saveString & "&T46=Y"
            spreadField = spreadField & spreadString & "Accommodation Address 2"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(11) = True Then
            saveString = saveString & "&T47=Y"
            spreadField = spreadField & spreadString & "Accommodation Suburb"
            spreadString = "|"
        End If
        If lbRes3.GetItemChecked(12) = True Then
            saveString = saveString & "&T48=Y"
            spreadField = spreadField & spreadString & "Travel by Con-X-ion"
            spreadString = "|"
        End If
        'Section 4
        If lbRes4.GetItemChecked(0) = True Then
            saveString = saveString & "&T49=Y"
            spreadField = spreadField & spreadString & "Total Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(1) = True Then
            saveString = saveString & "&T50=Y"
            spreadField = spreadField & spreadString & "GST on Total Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(2) = True Then
            saveString = saveString & "&T51=Y"
            spreadField = spreadField & spreadString & "Total Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(3) = True Then
            saveString = saveString & "&T52=Y"
            spreadField = spreadField & spreadString & "Calculated Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(4) = True Then
            saveString = saveString & "&T53=Y"
            spreadField = spreadField & spreadString & "GST on Calculated Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(5) = True Then
            saveString = saveString & "&T54=Y"
            spreadField = spreadField & spreadString & "Calculated Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(6) = True Then
            saveString = saveString & "&T55=Y"
            spreadField = spreadField & spreadString & "Travel Agent Commission (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(7) = True Then
            saveString = saveString & "&T56=Y"
            spreadField = spreadField & spreadString & "GST on Travel Agent Commission"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(8) = True Then
            saveString = saveString & "&T57=Y"
            spreadField = spreadField & spreadString & "Travel Agent Commission (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(9) = True Then
            saveString = saveString & "&T58=Y"
            spreadField = spreadField & spreadString & "Invoiced Amount (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(10) = True Then
            saveString = saveString & "&T59=Y"
            spreadField = spreadField & spreadString & "GST on Invoiced Amount"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(11) = True Then
            saveString = saveString & "&T60=Y"
            spreadField = spreadField & spreadString & "Invoiced Amount (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(12) = True Then
            saveString = saveString & "&T61=Y"
            spreadField = spreadField & spreadString & "Payment Status"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(13) = True Then
            saveString = saveString & "&T62=Y"
            spreadField = spreadField & spreadString & "Payment Comments"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(14) = True Then
            saveString = saveString & "&T63=Y"
            spreadField = spreadField & spreadString & "Upgrade Amount (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(15) = True Then
            saveString = saveString & "&T64=Y"
            spreadField = spreadField & spreadString & "GST on Upgrade Amount"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(16) = True Then
            saveString = saveString & "&T65=Y"
            spreadField = spreadField & spreadString & "Upgrade Amount (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(17) = True Then
            saveString = saveString & "&T66=Y"
            spreadField = spreadField & spreadString & "Trip 1 Con-Xion Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(18) = True Then
            saveString = saveString & "&T67=Y"
            spreadField = spreadField & spreadString & "GST on Trip 1 Con-Xion Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(19) = True Then
            saveString = saveString & "&T68=Y"
            spreadField = spreadField & spreadString & "Trip 1 Con-Xion Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(20) = True Then
            saveString = saveString & "&T69=Y"
            spreadField = spreadField & spreadString & "Trip 2 Con-Xion Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(21) = True Then
            saveString = saveString & "&T70=Y"
            spreadField = spreadField & spreadString & "GST on Trip 2 Con-Xion Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(22) = True Then
            saveString = saveString & "&T71=Y"
            spreadField = spreadField & spreadString & "Trip 2 Con-Xion Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(23) = True Then
            saveString = saveString & "&T72=Y"
            spreadField = spreadField & spreadString & "Jalnonia Direct Operator Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(24) = True Then
            saveString = saveString & "&T73=Y"
            spreadField = spreadField & spreadString & "GST on Jalnonia Direct Operator Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(25) = True Then
            saveString = saveString & "&T74=Y"
            spreadField = spreadField & spreadString & "Jalnonia Direct Operator Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(26) = True Then
            saveString = saveString & "&T75=Y"
            spreadField = spreadField & spreadString & "SmartPass Operator Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(27) = True Then
            saveString = saveString & "&T76=Y"
            spreadField = spreadField & spreadString & "GST on SmartPass Operator Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(28) = True Then
            saveString = saveString & "&T77=Y"
            spreadField = spreadField & spreadString & "SmartPass Operator Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(29) = True Then
            saveString = saveString & "&T78=Y"
            spreadField = spreadField & spreadString & "FunPass Operator Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(30) = True Then
            saveString = saveString & "&T79=Y"
            spreadField = spreadField & spreadString & "GST on FunPass Operator Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(31) = True Then
            saveString = saveString & "&T80=Y"
            spreadField = spreadField & spreadString & "FunPass Operator Charge (inc GST)"
            spreadString = "|"
        End If
        'limos 1/15/3
        If lbRes4.GetItemChecked(32) = True Then
            saveString = saveString & "&T81=Y"
            spreadField = spreadField & spreadString & "Trip 1 Limousine Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(33) = True Then
            saveString = saveString & "&T82=Y"
            spreadField = spreadField & spreadString & "GST on Trip 1 Limousine Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(34) = True Then
            saveString = saveString & "&T83=Y"
            spreadField = spreadField & spreadString & "Trip 1 Limousine Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(35) = True Then
            saveString = saveString & "&T84=Y"
            spreadField = spreadField & spreadString & "Trip 2 Limousine Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(36) = True Then
            saveString = saveString & "&T85=Y"
            spreadField = spreadField & spreadString & "GST on Trip 2 Limousine Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(37) = True Then
            saveString = saveString & "&T86=Y"
            spreadField = spreadField & spreadString & "Trip 2 Limousine Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(38) = True Then
            saveString = saveString & "&T87=Y"
            spreadField = spreadField & spreadString & "BrisbanePass Operator Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(39) = True Then
            saveString = saveString & "&T88=Y"
            spreadField = spreadField & spreadString & "GST on BrisbanePass Operator Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(40) = True Then
            saveString = saveString & "&T89=Y"
            spreadField = spreadField & spreadString & "BrisbanePass Operator Charge (inc GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(41) = True Then
            saveString = saveString & "&T90=Y"
            spreadField = spreadField & spreadString & "ToowoombaPass Operator Charge (no GST)"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(42) = True Then
            saveString = saveString & "&T91=Y"
            spreadField = spreadField & spreadString & "GST on ToowoombaPass Operator Charge"
            spreadString = "|"
        End If
        If lbRes4.GetItemChecked(43) = True Then
            saveString = saveString & "&T92=Y"
            spreadField = spreadField & spreadString & "ToowoombaPass Operator Charge (inc GST)"
            spreadString = "|"
        End If

        'section 6: Criteria
        If comTravelAgent.Text <> "Select One" Then saveString = saveString & "&TravelAgent=" & Uri.EscapeDataString(comTravelAgent.Text.Replace("&", "|"))
        If comAffiliate.Text <> "Select One" Then saveString = saveString & "&Affiliate=" & Uri.EscapeDataString(comAffiliate.Text.Replace("&", "|"))
        ' Product, sale method, payment status, active status and promo code are appended as their
        ' raw combo text, with no replacing or escaping.
        If comProduct.Text <> "Select One" Then saveString = saveString & "&Product=" & comProduct.Text
        If comMethod.Text <> "Select One" Then saveString = saveString & "&SaleMethod=" & comMethod.Text
        If comPaymentStatus.Text <> "Select One" Then saveString = saveString & "&PaymentStatus=" & comPaymentStatus.Text
        ' Creator and category get the same "&" to "|" swap, but they are not percent-escaped
        ' afterwards.
        If comCreator.Text <> "Select One" Then saveString = saveString & "&Creator=" & comCreator.Text.Replace("&", "|")
        If comCategory.Text <> "Select One" Then saveString = saveString & "&Category=" & comCategory.Text.Replace("&", "|")
        If comActive.Text <> "Select One" Then saveString = saveString & "&Active=" & comActive.Text
        If comPromoCode.Text <> "Select One" Then saveString = saveString & "&PromoCode=" & comPromoCode.Text
        ' Each date is sent as the text the box holds after formatting. Either end of a range can
        ' be sent on its own, which gives a one-sided filter.
        If txtTravelDate1.Text <> "" Then saveString = saveString & "&TravelDate1=" & txtTravelDate1.Text
        If txtTravelDate2.Text <> "" Then saveString = saveString & "&TravelDate2=" & txtTravelDate2.Text
        If txtBookingDate1.Text <> "" Then saveString = saveString & "&BookingDate1=" & txtBookingDate1.Text
        If txtBookingDate2.Text <> "" Then saveString = saveString & "&BookingDate2=" & txtBookingDate2.Text

        'section 7: Sort 
        If comSort1.Text <> "Select One" Then
            Select Case comSort1.Text
                Case "Reservation Number"
                    saveString = saveString & "&Sort1=booking_id"
                Case "Creator"
                    saveString = saveString & "&Sort1=creator"
                Case "Booking Date"
                    saveString = saveString & "&Sort1=booking_date_full"
                Case "Cancellation Date"
                    saveString = saveString & "&Sort1=cancellation_date_full"
                Case "Cancellation Comments"
                    saveString = saveString & "&Sort1=cancellationcomments"
                Case "Active"
                    saveString = saveString & "&Sort1=active"
                Case "Travel Agent / Affiliate"
                    saveString = saveString & "&Sort1=travel_agent"
                Case "Market Category"
                    saveString = saveString & "&Sort1=market_category"
                Case "Market Segment"
                    saveString = saveString & "&Sort1=market_segment"
                Case "Sale Method"
                    saveString = saveString & "&Sort1=sale_method"
                Case "Product Type"
                    saveString = saveString & "&Sort1=product_name"
                Case "Voucher Number"
                    saveString = saveString & "&Sort1=voucher"
                Case "Party Name"
                    saveString = saveString & "&Sort1=party_name"
                Case "Adults"
                    saveString = saveString & "&Sort1=adults"
                Case "Concession"
                    saveString = saveString & "&Sort1=concession"
                Case "Children"
                    saveString = saveString & "&Sort1=children"
                Case "Infants"
                    saveString = saveString & "&Sort1=infants"
                Case "Conference"
                    saveString = saveString & "&Sort1=conference"
                Case "Phone Number"
                    saveString = saveString & "&Sort1=phone"
                Case "Mobile Number"
                    saveString = saveString & "&Sort1=mobile"
                Case "Email"
                    saveString = saveString & "&Sort1=email"
                Case "Passenger Comments"
                    saveString = saveString & "&Sort1=passenger_comments"
                ' The trip field labels all map to the trip1_ columns.
                Case "Trip ID"
                    saveString = saveString & "&Sort1=trip1_id"
                Case "Travel Date"
                    saveString = saveString & "&Sort1=trip1_travel_date_full"
                Case "Terminal"
                    saveString = saveString & "&Sort1=trip1_terminal"
                Case "Flight Number"
                    saveString = saveString & "&Sort1=trip1_flight_number"
                Case "Flight Time"
                    saveString = saveString & "&Sort1=trip1_flight_time"
                Case "Train Station"
                    saveString = saveString & "&Sort1=trip1_station"
                Case "Car Type"
                    saveString = saveString & "&Sort1=trip1_car_type"
                Case "Direction of Travel"
                    saveString = saveString & "&Sort1=trip1_travel_direction"
                Case "Accommodation Name"
                    saveString = saveString & "&Sort1=trip1_accommodation_name"
                Case "Accommodation Address 1"
                    saveString = saveString & "&Sort1=trip1_address1"
                Case "Accommodation Address 2"
                    saveString = saveString & "&Sort1=trip1_address2"
                Case "Accommodation Suburb"
                    saveString = saveString & "&Sort1=trip1_suburb"
                Case "Travel by Con-X-ion"
                    saveString = saveString & "&Sort1=trip1_conxion"
                ' The charge columns follow a single naming pattern: a base name for the
                ' GST-inclusive amount, with _nogst and _gst added for the other two. For example,
                ' "Invoiced Amount (no GST)" maps to invoiced_amount_nogst.
                Case "Total Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=total_charge_nogst"
                Case "GST on Total Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort1=total_charge_gst"
                Case "Total Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=total_charge"
                Case "Calculated Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=calculated_charge_nogst"
                Case "GST on Calculated Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort1=calculated_charge_gst"
                Case "Calculated Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=calculated_charge"
                Case "Travel Agent Commission (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=commission_nogst"
                Case "GST on Travel Agent Commission" 'new in 2.05.00
                    saveString = saveString & "&Sort1=commission_gst"
                Case "Travel Agent Commission (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=commission"
                Case "Invoiced Amount (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=invoiced_amount_nogst"
                Case "GST on Invoiced Amount" 'new in 2.05.00
                    saveString = saveString & "&Sort1=invoiced_amount_gst"
                Case "Invoiced Amount (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=invoiced_amount"
                Case "Payment Status" 'new in 2.05.00
                    saveString = saveString & "&Sort1=payment_status"
                Case "Payment Comments" 'new in 2.05.00
                    saveString = saveString & "&Sort1=payment_comments"
                Case "Upgrade Amount (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=upgrade_amount_nogst"
                Case "GST on Upgrade Amount" 'new in 2.05.00
                    saveString = saveString & "&Sort1=upgrade_amount_gst"
                Case "Upgrade Amount (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=upgrade_amount"
                Case "Trip 1 Con-X-ion Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=conxion1_charge_nogst"
                Case "GST on Trip 1 Con-X-ionCharge" 'new in 2.05.00
                    saveString = saveString & "&Sort1=conxion1_charge_gst"
                Case "Trip 1 Con-X-ion Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=conxion1_charge"
                Case "Trip 2 Con-X-ion Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=conxion2_charge_nogst"
                Case "GST on Trip 2 Con-X-ion Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort1=conxion2_charge_gst"
                Case "Trip 2 Con-X-ion Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=conxion2_charge"
                Case "Jalnonia Direct Operator Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=jalnoniadirect_charge_nogst"
                Case "GST on Jalnonia Direct Operator Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort1=jalnoniadirect_charge_gst"
                Case "Jalnonia Direct Operator Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=jalnoniadirect_charge"
                Case "SmartPass Operator Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=smartpass_charge_nogst"
                Case "GST on SmartPass Operator Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort1=smartpass_charge_gst"
                Case "SmartPass Operator Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=smartpass_charge"
                Case "FunPass Operator Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=funpass_charge_nogst"
                Case "GST on FunPass Operator Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort1=funpass_charge_gst"
                Case "FunPass Operator Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort1=funpass_charge"
                ' The limousine and later operator charges follow the same base-name and suffix
                ' pattern as the groups above them.
                Case "Trip 1 Limousine Charge (no GST)"
                    saveString = saveString & "&Sort1=limo1_charge_nogst"
                Case "GST on Trip 1 Limousine Charge"
                    saveString = saveString & "&Sort1=limo1_charge_gst"
                Case "Trip 1 Limousine Charge (inc GST)"
                    saveString = saveString & "&Sort1=limo1_charge"
                Case "Trip 2 Limousine Charge (no GST)"
                    saveString = saveString & "&Sort1=limo2_charge_nogst"
                Case "GST on Trip 2 Limousine Charge"
                    saveString = saveString & "&Sort1=limo2_charge_gst"
                Case "Trip 2 Limousine Charge (inc GST)"
                    saveString = saveString & "&Sort1=limo2_charge"
                Case "BrisbanePass Operator Charge (no GST)"
                    saveString = saveString & "&Sort1=brisbanepass_charge_nogst"
                Case "GST on BrisbanePass Operator Charge"
                    saveString = saveString & "&Sort1=brisbanepass_charge_gst"
                Case "BrisbanePass Operator Charge (inc GST)"
                    saveString = saveString & "&Sort1=brisbanepass_charge"
                'new in 3.04.01
                Case "ToowoombaPass Operator Charge (no GST)"
                    saveString = saveString & "&Sort1=toowoombapass_charge_nogst"
                Case "GST on ToowoombaPass Operator Charge"
                    saveString = saveString & "&Sort1=toowoombapass_charge_gst"
                Case "ToowoombaPass Operator Charge (inc GST)"
                    saveString = saveString & "&Sort1=toowoombapass_charge"
            End Select

        End If
        ' The second sort uses a mapping identical to the first one, sending Sort2 instead of
        ' Sort1. A label added to either block needs a matching Case in the other, or it will sort
        ' in only one position.
        If comSort2.Text <> "Select One" Then
            Select Case comSort2.Text
                Case "Reservation Number"
                    saveString = saveString & "&Sort2=booking_id"
                Case "Creator"
                    saveString = saveString & "&Sort2=creator"
                Case "Booking Date"
                    saveString = saveString & "&Sort2=booking_date_full"
                Case "Cancellation Date"
                    saveString = saveString & "&Sort2=cancellation_date_full"
                Case "Cancellation Comments"
                    saveString = saveString & "&Sort2=cancellationcomments"
                Case "Active"
                    saveString = saveString & "&Sort2=active"
                Case "Travel Agent / Affiliate"
                    saveString = saveString & "&Sort2=travel_agent"
                Case "Market Category"
                    saveString = saveString & "&Sort2=market_category"
                Case "Market Segment"
                    saveString = saveString & "&Sort2=market_segment"
                Case "Sale Method"
                    saveString = saveString & "&Sort2=sale_method"
                Case "Product Type"
                    saveString = saveString & "&Sort2=product_name"
                Case "Voucher Number"
                    saveString = saveString & "&Sort2=voucher"
                Case "Party Name"
                    saveString = saveString & "&Sort2=party_name"
                Case "Adults"
                    saveString = saveString & "&Sort2=adults"
                Case "Concession"
                    saveString = saveString & "&Sort2=concession"
                Case "Children"
                    saveString = saveString & "&Sort2=children"
                Case "Infants"
                    saveString = saveString & "&Sort2=infants"
                Case "Conference"
                    saveString = saveString & "&Sort2=conference"
                Case "Phone Number"
                    saveString = saveString & "&Sort2=phone"
                Case "Mobile Number"
                    saveString = saveString & "&Sort2=mobile"
                Case "Email"
                    saveString = saveString & "&Sort2=email"
                Case "Passenger Comments"
                    saveString = saveString & "&Sort2=passenger_comments"
                Case "Trip ID"
                    saveString = saveString & "&Sort2=trip1_id"
                Case "Travel Date"
                    saveString = saveString & "&Sort2=trip1_travel_date_full"
                Case "Terminal"
                    saveString = saveString & "&Sort2=trip1_terminal"
                Case "Flight Number"
                    saveString = saveString & "&Sort2=trip1_flight_number"
                Case "Flight Time"
                    saveString = saveString & "&Sort2=trip1_flight_time"
                Case "Train Station"
                    saveString = saveString & "&Sort2=trip1_station"
                Case "Car Type"
                    saveString = saveString & "&Sort2=trip1_car_type"
                Case "Direction of Travel"
                    saveString = saveString & "&Sort2=trip1_travel_direction"
                Case "Accommodation Name"
                    saveString = saveString & "&Sort2=trip1_accommodation_name"
                Case "Accommodation Address 1"
                    saveString = saveString & "&Sort2=trip1_address1"
                Case "Accommodation Address 2"
                    saveString = saveString & "&Sort2=trip1_address2"
                Case "Accommodation Suburb"
                    saveString = saveString & "&Sort2=trip1_suburb"
                Case "Travel by Con-X-ion"
                    saveString = saveString & "&Sort2=trip1_conxion"
                Case "Total Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=total_charge_nogst"
                Case "GST on Total Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort2=total_charge_gst"
                Case "Total Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=total_charge"
                Case "Calculated Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=calculated_charge_nogst"
                Case "GST on Calculated Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort2=calculated_charge_gst"
                Case "Calculated Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=calculated_charge"
                Case "Travel Agent Commission (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=commission_nogst"
                Case "GST on Travel Agent Commission" 'new in 2.05.00
                    saveString = saveString & "&Sort2=commission_gst"
                Case "Travel Agent Commission (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=commission"
                Case "Invoiced Amount (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=invoiced_amount_nogst"
                Case "GST on Invoiced Amount" 'new in 2.05.00
                    saveString = saveString & "&Sort2=invoiced_amount_gst"
                Case "Invoiced Amount (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=invoiced_amount"
                Case "Payment Status" 'new in 2.05.00
                    saveString = saveString & "&Sort2=payment_status"
                Case "Payment Comments" 'new in 2.05.00
                    saveString = saveString & "&Sort2=payment_comments"
                Case "Upgrade Amount (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=upgrade_amount_nogst"
                Case "GST on Upgrade Amount" 'new in 2.05.00
                    saveString = saveString & "&Sort2=upgrade_amount_gst"
                Case "Upgrade Amount (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=upgrade_amount"
                Case "Trip 1 Con-X-ion Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=conxion1_charge_nogst"
                Case "GST on Trip 1 Con-X-ionCharge" 'new in 2.05.00
                    saveString = saveString & "&Sort2=conxion1_charge_gst"
                Case "Trip 1 Con-X-ion Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=conxion1_charge"
                Case "Trip 2 Con-X-ion Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=conxion2_charge_nogst"
                Case "GST on Trip 2 Con-X-ion Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort2=conxion2_charge_gst"
                Case "Trip 2 Con-X-ion Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=conxion2_charge"
                Case "Jalnonia Direct Operator Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=jalnoniadirect_charge_nogst"
                Case "GST on Jalnonia Direct Operator Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort2=jalnoniadirect_charge_gst"
                Case "Jalnonia Direct Operator Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=jalnoniadirect_charge"
                Case "SmartPass Operator Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=smartpass_charge_nogst"
                Case "GST on SmartPass Operator Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort2=smartpass_charge_gst"
                Case "SmartPass Operator Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=smartpass_charge"
                Case "FunPass Operator Charge (no GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=funpass_charge_nogst"
                Case "GST on FunPass Operator Charge" 'new in 2.05.00
                    saveString = saveString & "&Sort2=funpass_charge_gst"
                Case "FunPass Operator Charge (inc GST)" 'new in 2.05.00
                    saveString = saveString & "&Sort2=funpass_charge"
                Case "Trip 1 Limousine Charge (no GST)"
                    saveString = saveString & "&Sort2=limo1_charge_nogst"
                Case "GST on Trip 1 Limousine Charge"
                    saveString = saveString & "&Sort2=limo1_charge_gst"
                Case "Trip 1 Limousine Charge (inc GST)"
                    saveString = saveString & "&Sort2=limo1_charge"
                Case "Trip 2 Limousine Charge (no GST)"
                    saveString = saveString & "&Sort2=limo2_charge_nogst"
                Case "GST on Trip 2 Limousine Charge"
                    saveString = saveString & "&Sort2=limo2_charge_gst"
                Case "Trip 2 Limousine Charge (inc GST)"
                    saveString = saveString & "&Sort2=limo2_charge"
                Case "BrisbanePass Operator Charge (no GST)"
                    saveString = saveString & "&Sort2=brisbanepass_charge_nogst"
                Case "GST on BrisbanePass Operator Charge"
                    saveString = saveString & "&Sort2=brisbanepass_charge_gst"
                Case "BrisbanePass Operator Charge (inc GST)"
                    saveString = saveString & "&Sort2=brisbanepass_charge"
                Case "ToowoombaPass Operator Charge (no GST)"
                    saveString = saveString & "&Sort2=toowoombapass_charge_nogst"
                Case "GST on ToowoombaPass Operator Charge"
                    saveString = saveString & "&Sort2=toowoombapass_charge_gst"
                Case "ToowoombaPass Operator Charge (inc GST)"
                    saveString = saveString & "&Sort2=toowoombapass_charge"


            End Select
        End If

        'run thread
        ReDim args(2)
        args(0) = saveString
        args(1) = spreadField
        args(2) = sd.FileName
        ' RunWorkerAsync returns at once, so this handler ends while the export is still running.
        ' The disabled buttons are what stop a second start.
        thread.RunWorkerAsync(args)


    End Sub

    ''' <summary>
    ''' Runs on the worker thread with the three strings passed from cmdOK_Click. It fetches the
    ''' matching rows, writes a bold header row and then one spreadsheet row per line of the reply,
    ''' closes the file, and opens it if the setting asks for that.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim args() As String
        Dim server As Web
        Dim rows(), cols() As String
        Dim rOffset, cOffset As Integer
        Dim spr As Excel
        Dim dataString() As String

        'variables passed by thread.RunWorkerAsync in cmdOK_Click (see above)
        args = e.Argument

        'get data from ISP
        server = New Web
        ' The same DWTReservations action as the Load handler, but this time the whole query built
        ' in cmdOK_Click is passed as ExtraArgs. After a failure or an empty reply the method
        ' returns normally, so thread_RunWorkerCompleted still runs with no error and re-enables
        ' the form.
        With server
            .Action = "DWTReservations"
            .ExtraArgs = args(0)
            .ConnectToWebServer()
            If .result = False Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                server = Nothing
                Exit Sub
            End If
            'check for blank result
            If .serverMessage = "" Then
                MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                server = Nothing
                Exit Sub
            End If
        End With
        ' Each line of the reply is one reservation row. Its fields are pipe-separated in the
        ' order the server returns them, while the header row uses the order built in cmdOK_Click.
        rows = server.serverMessage.Split(Chr(10))

        'reset variables
        rOffset = 0 'Rows from the database start at 0.
        cOffset = 0 'Columns from the database start at 0.

        'close web object
        server = Nothing

        'reload column headers to write to spreadsheet
        dataString = args(1).Split("|")

        'load excel
        spr = New Excel
        ' If the file cannot be opened the export ends with this error; the completion handler
        ' resets the form and shows it.
        If spr.OpenSpreadsheet(args(2)) = False Then Throw New IO.IOException("The spreadsheet file could not be opened!")
        'set things up
        spr.PrintGridLines(False)
        spr.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        spr.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        spr.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        spr.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        ' The order of the SetFont calls matters: the first becomes font 0, the plain font used
        ' for data cells, and the second becomes font 1, the bold font used for headers. This
        ' matches the CellFont values passed to WriteValue below.
        spr.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        spr.SetFont("Arial", 9, Excel.FontFormatting.xlsBold) 'font 1, bold
        ' Sets columns 1 through the header count to width 18, so 9 headers set columns 1 to 9. A
        ' data row with more fields than there are headers writes into columns that keep their
        ' default width.
        spr.SetColumnWidth(1, dataString.GetUpperBound(0) + 1, 18)
        spr.SetFooter("Created using TABS")
        'write headers first
        For cOffset = 0 To dataString.GetUpperBound(0)
            'work out what type of data we are writing
            spr.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, cOffset + 1, dataString(cOffset))
        Next
        'save all rows to spreadsheet
        For rOffset = 0 To rows.GetUpperBound(0)
            ' Each line is split on the pipe. IsNumeric decides whether a field is written as a
            ' number or as text, so "12.50" becomes a number and "N/A" stays text. An empty line
            ' splits into one empty field, which is written as empty text in column 1.
            cols = rows(rOffset).Split("|")
            For cOffset = 0 To cols.GetUpperBound(0)
                'work out what type of data we are writing
                If IsNumeric(cols(cOffset)) = True Then
                    'numeric type
                    spr.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, rOffset + 3, cOffset + 1, cols(cOffset))
                Else
                    spr.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, rOffset + 3, cOffset + 1, cols(cOffset))
                End If
            Next
        Next

        'close spreadsheet
        spr.CloseSpreadsheet()
        spr = Nothing

        'open the spreadsheet depending on user's settings
        If My.Settings.openExcelFile = True Then System.Diagnostics.Process.Start(args(2)) 'open spreadsheet

    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes, whether it completed, returned early or threw, and undoes what
    ''' cmdOK_Click set up: buttons, progress bar and cursor. An exception thrown in DoWork, such as
    ''' the IOException from a failed OpenSpreadsheet, arrives here in e.Error and is shown as a
    ''' message.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        'renable buttons
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)

    End Sub

    ''' <summary>
    ''' Keeps both sort lists in step with the ticks in lbRes1, lbRes2 and lbRes4. ItemCheck is
    ''' raised before the check state changes, so e.NewValue gives the state being set rather than
    ''' the current one. A tick appends the label to the end of both lists, and an untick removes
    ''' the first entry with that text from each.
    ''' </summary>
    Private Sub lbClasses_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lbRes1.ItemCheck, lbRes2.ItemCheck, lbRes4.ItemCheck

        Dim itm As String

        ' sender is typed as Object, so SelectedItem is resolved late-bound at run time. The label
        ' comes from the list's selected item rather than from e.Index, and with no item selected
        ' nothing is added or removed.
        If sender.selecteditem Is Nothing Then Exit Sub

        itm = sender.SelectedItem.ToString
        If e.NewValue = CheckState.Checked Then
            'add to sort 1&2
            comSort1.Items.Add(itm)
            comSort2.Items.Add(itm)
        Else
            'remove from sort 1&2
            comSort1.Items.Remove(itm)
            comSort2.Items.Remove(itm)
        End If


    End Sub
End Class
