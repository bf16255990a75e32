' Action=MYOB: the invoices made for terminal transfers sold with a reservation. Each is kept
' here; one the booking window could not put into MYOB itself raises an alert (class 1) for a user
' with MYOB to enter it (frmAlertsMYOBInvoice), who then reports it uploaded.
Partial Public Class MYOB
    ' Text comes with "&" sent as "|" and is kept with its "&". The date is dd/MM/yyyy as made.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS myob_invoices (id INTEGER PRIMARY KEY, name TEXT NOT NULL, address TEXT NOT NULL, " &
        "suburb TEXT NOT NULL, state TEXT NOT NULL, postcode TEXT NOT NULL, ordernumber TEXT NOT NULL, number TEXT NOT NULL, " &
        "description TEXT NOT NULL, invoicedate TEXT NOT NULL, fulltotal REAL NOT NULL, fulltotallessgst REAL NOT NULL, " &
        "commission REAL NOT NULL, subtotal REAL NOT NULL, gst REAL NOT NULL, invoicetotal REAL NOT NULL, " &
        "uploaded TEXT NOT NULL, userid INTEGER NOT NULL);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "NewInvoice"
                Dim uploaded = If(req("Uploaded") = "True", "Y", "N")
                req.Execute("INSERT INTO myob_invoices (name, address, suburb, state, postcode, ordernumber, number, description, " &
                            "invoicedate, fulltotal, fulltotallessgst, commission, subtotal, gst, invoicetotal, uploaded, userid) VALUES " &
                            "(@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16)",
                            Text(req, "Name"), Text(req, "Address"), Text(req, "Suburb"), Text(req, "State"), Text(req, "Postcode"),
                            Text(req, "Order"), Text(req, "Number"), Text(req, "Description"), req("Date"), Finance.Amount(req("FullTotal")),
                            Finance.Amount(req("FullTotalLessGST")), Finance.Amount(req("Commission")), Finance.Amount(req("Subtotal")),
                            Finance.Amount(req("GST")), Finance.Amount(req("InvoiceTotal")), uploaded, Login.UserID(req))
                Dim id = req.Query("SELECT last_insert_rowid()")(0)(0)
                If uploaded = "N" Then
                    req.Execute("INSERT INTO alerts (class, alertdate, alerttime, remoteid) VALUES (1, @p0, @p1, @p2)",
                                Date.Now.ToString("yyyy-MM-dd"), Date.Now.ToString("HH:mm"), id.ToString())
                End If
                Return Request.Ok(id.ToString())
            Case "InvoiceDetails"
                ' id, name, address, suburb, state, postcode, order number, invoice number,
                ' description, amount less GST, GST, total and date, one a line.
                Dim rows = req.Query("SELECT i.id, name, address, suburb, state, postcode, ordernumber, number, description, " &
                                     "subtotal, gst, invoicetotal, invoicedate FROM myob_invoices i " &
                                     "JOIN alerts a ON a.remoteid = CAST(i.id AS TEXT) WHERE a.id = @p0 AND a.class = 1", req("AlertID"))
                If rows.Count = 0 Then Return Request.Failed("This invoice could not be found!")
                Return Request.Ok(String.Join(vbLf, rows(0)))
            Case "InvoiceUploaded"
                req.Execute("UPDATE myob_invoices SET uploaded = 'Y' WHERE id = @p0", req("MYOBID"))
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown MYOB sub-action " & req("SubAction"))
    End Function

    Private Shared Function Text(ByVal req As Request, ByVal name As String) As String
        Return req(name).Replace("|", "&")
    End Function
End Class
