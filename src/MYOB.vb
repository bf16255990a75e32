''' <summary>
''' Wraps one ODBC connection, opened in the constructor from application settings, together with a
''' set of card and invoice fields that callers fill through properties before calling the lookup
''' and save methods. The lookup methods run a select built from those fields and report whether any
''' row came back. Each save method builds an insert into an import table and runs it in its own
''' transaction. Most errors are shown in a message box and turned into a False result rather than
''' thrown, but the supplier lookup inside saveExpense and each BeginTransaction call let exceptions
''' reach the caller. Callers should check ConnectionStatus after construction and call
''' CloseConnection when done.
''' </summary>
Public Class MYOB
    ''' <summary>
    ''' Single connection shared by every query and insert in the class; it is opened in the
    ''' constructor and closed only by CloseConnection.
    ''' </summary>
    Private myODBC As Odbc.OdbcConnection
    ''' <summary>
    ''' True only if the constructor's Open call succeeded; nothing else changes it, so it does not
    ''' track later connection failures.
    ''' </summary>
    Private myStatus As Boolean
    Private myCustomerName As String
    Private myCustomerAddress As String
    Private myCustomerSuburb As String
    Private myCustomerState As String
    Private myCustomerPostcode As String
    Private myReservationNumber As String
    Private myInvoiceDescription As String
    Private myPurchaseOrder As String
    Private myInvoiceDate As String
    ''' <summary>
    ''' Amounts are written with two decimals by the save methods; nothing checks that NettTotal
    ''' plus GST equals InvoiceTotal.
    ''' </summary>
    Private myNettTotal As Double
    Private myInvoiceTotal As Double
    Private myGST As Double

    Public Sub New()
        Dim cn As String
        ' Settings are read once here, so changing them affects only instances created afterwards;
        ' the key file is expected under the application's own Resources folder.
        cn = "DRIVER=MYOAU1001" & _
            ";Database=" & My.Settings.myobDataFile & _
            ";TYPE=MYOB" & _
            ";UID=" & My.Settings.myobUserName & _
            ";PWD=" & My.Settings.myobPassword & _
            ";KEY=" & My.Application.Info.DirectoryPath & "\Resources\MYOB.key" & _
            ";ACCESS_TYPE=READ_WRITE" & _
            ";HOST_EXE_PATH=" & My.Settings.myobExecutable & _
            ";DRIVER_COMPLETION=DRIVER_PROMPT" & _
            ";SQL_LOGIN_TIMEOUT=30" & _
            ";SUPPRESS_WARNINGS=true" & _
            ";IDENTIFY_BY=CARD_NAME" & _
            ";INSERT_TYPE= REJECT_DUPLICATES" & _
            ";"
        ' Set before the attempt so that only an exception from creating or opening the connection
        ' leaves it False.
        myStatus = True
        Try
            myODBC = New Odbc.OdbcConnection
            myODBC.ConnectionString = cn
            myODBC.Open()
        Catch ex As Exception
            ' The failure is shown and swallowed, so the object still constructs; callers must
            ' test ConnectionStatus before using it.
            MsgBox(ex.Message, vbCritical)
            myStatus = False
        End Try
    End Sub

    Public ReadOnly Property ConnectionStatus() As Boolean
        Get
            Return myStatus
        End Get
    End Property

    Public Property CustomerName() As String
        Get
            Return myCustomerName
        End Get
        Set(ByVal value As String)
            myCustomerName = value
            ' Truncates to 50 characters; Len treats Nothing as 0, so a Nothing value is stored
            ' unchanged.
            If Len(myCustomerName) > 50 Then
                myCustomerName = myCustomerName.Substring(0, 50)
            End If
        End Set
    End Property
    Public Property CustomerAddress() As String
        Get
            Return myCustomerAddress
        End Get
        Set(ByVal value As String)
            myCustomerAddress = value
            ' Address alone is capped at 255 characters, the same budget the suburb, state and
            ' postcode setters share.
            If Len(myCustomerAddress) > 255 Then
                myCustomerAddress = myCustomerAddress.Substring(0, 255)
            End If
        End Set
    End Property
    Public Property CustomerSuburb() As String
        Get
            Return myCustomerSuburb
        End Get
        Set(ByVal value As String)
            myCustomerSuburb = value
            ' Suburb shares the 255-character budget with the address, with 2 characters reserved;
            ' a 250-character address leaves 255-2-250 = 3, so Springvale becomes Spr. Set the
            ' address first, or the check runs against the old address.
            If Len(myCustomerSuburb) + Len(myCustomerAddress) + 2 > 255 Then
                myCustomerSuburb = myCustomerSuburb.Substring(0, 255 - 2 - Len(myCustomerAddress))
            End If
        End Set
    End Property
    Public Property CustomerState() As String
        Get
            Return myCustomerState
        End Get
        Set(ByVal value As String)
            myCustomerState = value
            ' Same budget extended to state with 4 reserved characters, so address and suburb must
            ' already be set.
            If Len(myCustomerState) + Len(myCustomerAddress) + Len(myCustomerSuburb) + 4 > 255 Then
                myCustomerState = myCustomerState.Substring(0, 255 - 4 - Len(myCustomerAddress) - Len(myCustomerSuburb))
            End If
        End Set
    End Property
    Public Property CustomerPostcode() As String
        Get
            Return myCustomerPostcode
        End Get
        Set(ByVal value As String)
            myCustomerPostcode = value
            ' Postcode gets whatever remains after address, suburb and state plus 6 reserved
            ' characters, so it should be set last.
            If Len(myCustomerPostcode) + Len(myCustomerAddress) + Len(myCustomerSuburb) + Len(myCustomerState) + 6 > 255 Then
                myCustomerPostcode = myCustomerPostcode.Substring(0, 255 - 6 - Len(myCustomerAddress) - Len(myCustomerSuburb) - Len(myCustomerState))
            End If
        End Set
    End Property
    Public Property ReservationNumber() As String
        Get
            ' Reads back without the stored first character, so setting R1024 returns 1024; the
            ' lookup and save methods use the full stored value.
            Return myReservationNumber.Substring(1)
        End Get
        Set(ByVal value As String)
            myReservationNumber = value
        End Set
    End Property
    Public Property InvoiceDescription() As String
        Get
            Return myInvoiceDescription
        End Get
        Set(ByVal value As String)
            myInvoiceDescription = value
            If Len(myInvoiceDescription) > 255 Then
                myInvoiceDescription = myInvoiceDescription.Substring(0, 255)
            End If
        End Set
    End Property
    Public Property PurchaseOrder() As String
        Get
            Return myPurchaseOrder
        End Get
        Set(ByVal value As String)
            myPurchaseOrder = value
            ' Capped at 20 characters; saveInvoice writes this value as CustomersNumber.
            If Len(myPurchaseOrder) > 20 Then
                myPurchaseOrder = myPurchaseOrder.Substring(0, 20)
            End If
        End Set
    End Property
    Public Property InvoiceDate() As String
        Get
            Return myInvoiceDate
        End Get
        Set(ByVal value As String)
            ' Stored as given and inserted as text into SaleDate or PaymentDate, so the caller
            ' controls the date format.
            myInvoiceDate = value
        End Set
    End Property
    Public Property NettTotal() As Double
        Get
            Return myNettTotal
        End Get
        Set(ByVal value As Double)
            myNettTotal = value
        End Set
    End Property
    Public Property InvoiceTotal() As Double
        Get
            Return myInvoiceTotal
        End Get
        Set(ByVal value As Double)
            myInvoiceTotal = value
        End Set
    End Property
    Public Property GST() As Double
        Get
            Return myGST
        End Get
        Set(ByVal value As Double)
            myGST = value
        End Set
    End Property

    Public Function customerExists() As Boolean
        Dim result As Boolean = False
        Dim sqlString As String = "select * from Customers where Name = '"

        ' Doubling single quotes keeps a name like Smith's inside the SQL literal as Smith''s; the
        ' match is against the whole Name value.
        sqlString &= myCustomerName.Replace("'", "''") & "'"

        Try
            Dim sqlCommand As New Odbc.OdbcCommand(sqlString, myODBC)
            Dim sqlDataAdapter As New Odbc.OdbcDataAdapter()
            sqlDataAdapter.SelectCommand = sqlCommand
            Dim sqlDataset As New DataSet()
            ' The filled table is named SELECT, which is the key read on the next line.
            sqlDataAdapter.Fill(sqlDataset, "SELECT")
            If sqlDataset.Tables("SELECT").Rows.Count > 0 Then
                result = True
            End If
        Catch ex As Exception
            ' On error the message is shown and False is returned, so to the caller a failed query
            ' looks the same as no match.
            MsgBox(ex.Message, vbExclamation)
        End Try
        Return result
    End Function

    Public Function supplierExists() As Boolean
        Dim result As Boolean = False
        Dim sqlString As String = "select * from Suppliers where Name = '"

        ' Uses the same name field as customerExists; the customer fields double as supplier
        ' details throughout the class.
        sqlString &= myCustomerName.Replace("'", "''") & "'"

        Try
            Dim sqlCommand As New Odbc.OdbcCommand(sqlString, myODBC)
            Dim sqlDataAdapter As New Odbc.OdbcDataAdapter()
            sqlDataAdapter.SelectCommand = sqlCommand
            Dim sqlDataset As New DataSet()
            sqlDataAdapter.Fill(sqlDataset, "SELECT")
            If sqlDataset.Tables("SELECT").Rows.Count > 0 Then
                result = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
        Return result
    End Function

    Public Function saveCustomer() As Boolean
        Dim result As Boolean = False
        Dim sqlString As String
        ' All of name, address, suburb and state must be non-Nothing, since .Replace is called on
        ' each.
        sqlString = "insert into Import_Customer_Cards (CoLastName, Address1AddressLine1, Address1City, Address1State, Address1PostCode) values ('" & myCustomerName.Replace("'", "''") & "', '" & myCustomerAddress.Replace("'", "''") & "', '" & myCustomerSuburb.Replace("'", "''") & "', '" & myCustomerState.Replace("'", "''") & "', '" & Replace(myCustomerPostcode, "'", "''") & "')"

        Dim sqlCommand As New Odbc.OdbcCommand
        sqlCommand = myODBC.CreateCommand
        ' BeginTransaction runs before the Try, so an exception it raises goes to the caller
        ' rather than to a message box.
        Dim odbcTrans As Odbc.OdbcTransaction = myODBC.BeginTransaction()

        Try
            sqlCommand.Transaction = odbcTrans
            sqlCommand.CommandText = sqlString
            sqlCommand.ExecuteNonQuery()
            odbcTrans.Commit()
        Catch exOdbc As Odbc.OdbcException
            ' Only ODBC errors roll back; in both catches Exit Function returns the still-False
            ' result.
            odbcTrans.Rollback()
            MsgBox(exOdbc.Message, vbExclamation)
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
            Exit Function
        End Try
        ' Reached only after Commit, so True means the insert was committed.
        result = True
        Return result
    End Function

    Public Function saveSupplier() As Boolean
        Dim result As Boolean = False
        Dim sqlstring As String
        ' Same fields and flow as saveCustomer, inserted into the supplier import table instead.
        sqlstring = "insert into Import_Supplier_Cards (CoLastName, Address1AddressLine1, Address1City, Address1State, Address1PostCode) values ('" & myCustomerName.Replace("'", "''") & "', '" & myCustomerAddress.Replace("'", "''") & "', '" & myCustomerSuburb.Replace("'", "''") & "', '" & myCustomerState.Replace("'", "''") & "', '" & Replace(myCustomerPostcode, "'", "''") & "')"
        Dim sqlCommand As New Odbc.OdbcCommand
        sqlCommand = myODBC.CreateCommand
        Dim odbcTrans As Odbc.OdbcTransaction = myODBC.BeginTransaction()

        Try
            sqlCommand.Transaction = odbcTrans
            sqlCommand.CommandText = sqlstring
            sqlCommand.ExecuteNonQuery()
            odbcTrans.Commit()
        Catch exOdbc As Odbc.OdbcException
            odbcTrans.Rollback()
            MsgBox(exOdbc.Message, vbExclamation)
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
            Exit Function
        End Try
        result = True
        Return result
    End Function

    Public Function invoiceExists() As Boolean
        Dim result As Boolean = False
        ' Matches on the full stored reservation value, including the first character that the
        ' ReservationNumber getter drops.
        Dim sqlString As String = "select * from Sales where InvoiceNumber = '" & Replace(myReservationNumber, "'", "''") & "'"

        Try
            Dim sqlCommand As New Odbc.OdbcCommand(sqlString, myODBC)
            Dim sqlDataAdapter As New Odbc.OdbcDataAdapter()
            sqlDataAdapter.SelectCommand = sqlCommand
            Dim sqlDataset As New DataSet()
            sqlDataAdapter.Fill(sqlDataset, "SELECT")
            If sqlDataset.Tables("SELECT").Rows.Count > 0 Then
                result = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
        Return result
    End Function

    Public Function saveInvoice(ByVal accountNumber As String) As Boolean
        Dim result As Boolean = False
        Dim sqlString As String
        ' Address, suburb, state and postcode fill AddressLine1 to 4 in that order; amounts use
        ' the 0.00 format, so 1234.5 is written as 1234.50; the account number is the only bound
        ' value, through the single ? marker.
        sqlString = "insert into Import_Service_Sales (SaleDate, CoLastName, AddressLine1, AddressLine2, AddressLine3, AddressLine4, InvoiceNumber, Description, AccountNumber, ExTaxAmount, IncTaxAmount, GSTAmount, TaxCode, PaymentIsDue, DeliveryStatus, CustomersNumber, Memo) values ('" & Replace(myInvoiceDate, "'", "''") & "', '" & myCustomerName.Replace("'", "''") & "', '" & myCustomerAddress.Replace("'", "''") & "', '" & myCustomerSuburb.Replace("'", "''") & "', '" & myCustomerState.Replace("'", "''") & "', '" & Replace(myCustomerPostcode, "'", "''") & "', '" & Replace(myReservationNumber, "'", "''") & "', '" & myInvoiceDescription.Replace("'", "''") & "', ?, " & myNettTotal.ToString("0.00") & ", " & myInvoiceTotal.ToString("0.00") & ", " & myGST.ToString("0.00") & ", 'GST', 2, 'A', '" & Replace(myPurchaseOrder, "'", "''") & "', 'Imported from TABS')"

        Dim SQLCommand As New Odbc.OdbcCommand
        SQLCommand = myODBC.CreateCommand
        ' ODBC binds parameters by position, so the name here is ignored and this value fills the
        ' ? in sqlString.
        SQLCommand.Parameters.AddWithValue("@AccountNumber", accountNumber)
        Dim odbcTrans As Odbc.OdbcTransaction = myODBC.BeginTransaction()

        Try
            SQLCommand.Transaction = odbcTrans
            SQLCommand.CommandText = sqlString
            SQLCommand.ExecuteNonQuery()
            odbcTrans.Commit()
        Catch exOdbc As Odbc.OdbcException
            odbcTrans.Rollback()
            MsgBox(exOdbc.Message, vbExclamation)
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
            Exit Function
        End Try
        result = True
        Return result

    End Function
    Public Function saveExpense() As Boolean
        Dim result As Boolean
        Dim sqlString As String
        Dim dsRow As DataRow
        Dim supplierID As String

        ' The supplier card must already exist: this lookup and Rows(0) are outside any Try, so an
        ' unknown name raises to the caller. Call supplierExists or saveSupplier first.
        sqlString = "select CardRecordID from Suppliers where Name = '"
        sqlString &= myCustomerName.Replace("'", "''") & "'"

        Dim sqlCommand As New Odbc.OdbcCommand(sqlString, myODBC)
        Dim sqlDataAdapter As New Odbc.OdbcDataAdapter()
        sqlDataAdapter.SelectCommand = sqlCommand
        Dim sqlDataset As New DataSet()
        sqlDataAdapter.Fill(sqlDataset, "SELECT")

        dsRow = sqlDataset.Tables("SELECT").Rows(0)
        ' The first column of the first row is the card record ID, used below as RecordID.
        supplierID = dsRow.Item(0).ToString


        sqlString = "insert into Import_Spend_Money (ChequeAccount, ChequeNumber, PaymentDate, Inclusive, RecordID, " & _
         " Memo, StatementText, PayeeLine1, PayeeLine2, PayeeLine3, AllocationMemo, AllocationAccount, ExTaxAmount, IncTaxAmount, GSTAmount, TaxCode, DeliveryStatus) values (("
        ' The first row is the payment header: fixed cheque account and number, the supplier
        ' record ID, and payee lines from the name and address, with suburb, state and postcode
        ' joined by spaces. InvoiceTotal is used for both the ex-tax and inc-tax amounts, with a
        ' null GST.
        sqlString &= "'11105', " & _
                "'TABS', " & _
                "'" & myInvoiceDate.Replace("'", "''") & "', " & _
                "'Y', " & _
                "'" & Replace(supplierID, "'", "''") & "', " & _
                "'" & myInvoiceDescription.Replace("'", "''") & "', " & _
                "'', " & _
                "'" & myCustomerName.Replace("'", "''") & "', " & _
                "'" & myCustomerAddress.Replace("'", "''") & "', " & _
                "'" & myCustomerSuburb.Replace("'", "''") & " " & Replace(myCustomerState, "'", "''") & " " & Replace(myCustomerPostcode, "'", "''") & "', " & _
                "'', " & _
                "'', " & _
                myInvoiceTotal.ToString("0.00") & ", " & _
                myInvoiceTotal.ToString("0.00") & ", " & _
                "null, " & _
                "'', " & _
                "'A')"

        ' The second row is the allocation line: header columns left empty, a fixed allocation
        ' account, and the split into NettTotal, InvoiceTotal and GST with the GST tax code.
        sqlString &= ", ('' ,'' ,'' ,'', '', '', '' , '', '', '', '', '51100', " & myNettTotal.ToString("0.00") & ", " & myInvoiceTotal.ToString("0.00") & ", " & myGST.ToString("0.00") & ", 'GST',''))"

        SQLCommand = New Odbc.OdbcCommand
        SQLCommand = myODBC.CreateCommand
        ' Both rows go in one statement under one transaction, so an ODBC error rolls back the
        ' header and the allocation together.
        Dim odbcTrans As Odbc.OdbcTransaction = myODBC.BeginTransaction()

        Try
            SQLCommand.Transaction = odbcTrans
            SQLCommand.CommandText = sqlString
            SQLCommand.ExecuteNonQuery()
            odbcTrans.Commit()
        Catch exOdbc As Odbc.OdbcException
            odbcTrans.Rollback()
            MsgBox(exOdbc.Message, vbExclamation)
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
            Exit Function
        End Try
        result = True
        Return result
    End Function

    Public Sub CloseConnection()
        Try
            ' Close runs before Dispose; any exception is ignored, so repeated calls show nothing
            ' to the user.
            myODBC.Close()
            myODBC.Dispose()
        Catch ex As Exception

        End Try
    End Sub

End Class
