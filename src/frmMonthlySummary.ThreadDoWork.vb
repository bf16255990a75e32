' Fetches one month of finance figures from the web server on a background worker and unpacks them
' into class-level fields that the rest of the form reads. The handler builds four pipe-separated
' date lists: every day of the chosen month, the same number of days starting five weeks and 52
' weeks earlier, and the 1st of the month in each of the five previous years. It picks a
' sub-action by year and sends everything in one request. The reply is read as newline-separated
' lines at fixed positions: a holiday list, pipe-separated daily series indexed from 0 for the
' 1st, and single-value scalars and targets. It then derives minimum and maximum figures and
' summed targets. All results go into shared fields without locking, so code reading them should
' do so after the worker completes.
Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs as the worker's DoWork handler, so it executes off the UI thread. e.Argument must be a
    ''' string array with the month in element 0 and the four-digit year in element 1. The implicit
    ''' conversions below throw on non-numeric text before any request is made.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim message As String() = e.Argument
        Dim returnString As String = ""

        Dim theseFigures As String()

        Dim thisMonth As Integer
        Dim thisYear As Integer

        ' Both elements are converted implicitly to Integer. A message with fewer than two
        ' elements throws IndexOutOfRangeException here.
        thisMonth = message(0)
        thisYear = message(1)

        'set days in this month within startDate
        daysInMonth = DateTime.DaysInMonth(thisYear, thisMonth)
        ' daysInMonth, set just above, and startDate are shared fields written before the web
        ' call. If the request later fails, they already describe the new month while every figure
        ' array still holds the previous load. DateTime.DaysInMonth throws for a month outside 1
        ' to 12.
        startDate = New Date(thisYear, thisMonth, 1)

        'get each date for this month
        Dim dateCheck As Date = startDate
        ' The invariant culture keeps "/" as the separator whatever the regional settings, so
        ' "dd/MM/yyyy" always gives "01/03/2024". The server has to
        ' parse the same text.
        Dim parameterDateThisMonth As String = dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        ' The pipe separates dates in each outgoing list and daily values in each reply line. Both
        ' the request and every Split below depend on this one character.
        Dim delimiter As String = "|"
        Dim dateCounter As Integer = 0

        ' Day 1 is already in the string, so the loop appends the remaining daysInMonth - 1 days.
        ' A 30-day month yields 30 dates joined by 29 pipes.
        For dateCounter = 1 To daysInMonth - 1
            dateCheck = dateCheck.AddDays(1)
            parameterDateThisMonth = parameterDateThisMonth & delimiter & dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Next

        ' Default sub-action, kept for any year before 2011 and for months 1 to 10 of 2011.
        Dim webAction As String = "MonthlySummaryQR"

        ' Tested from newest to oldest, so the first match wins: year 2013 onward gets TLT2 and
        ' exactly 2012 gets TL. In 2011 only months 11 and 12 get TL; month 10 of 2011 passes
        ' every test and keeps the QR default.
        If thisYear >= 2013 Then
            webAction = "MonthlySummaryTLT2"
        ElseIf thisYear >= 2012 Then
            webAction = "MonthlySummaryTL"
        ElseIf thisYear = 2011 Then
            If thisMonth >= 11 Then
                webAction = "MonthlySummaryTL"
            End If
        End If


        'get each LAST MONTH date
        dateCheck = (New Date(thisYear, thisMonth, 1)).AddDays(-35)
        ' Starts 35 days, five whole weeks, before the 1st of the chosen month, so each date falls
        ' on the same weekday as the matching ThisMonth date. When the previous month has 31 days,
        ' the list begins four days before that month's 1st.
        Dim parameterDateLastMonth As String = dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

        'add each subsequent date
        For dateCounter = 1 To daysInMonth - 1
            ' The loop count comes from the chosen month's length, not the earlier month's.
            ' LastMonth therefore always has as many dates as ThisMonth, and the reply's series
            ' can be matched index for index.
            dateCheck = dateCheck.AddDays(1)
            'add to parameter
            parameterDateLastMonth = parameterDateLastMonth & delimiter & dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Next

        'get each LAST YEAR date
        dateCheck = (New Date(thisYear, thisMonth, 1)).AddDays(-364)
        ' 364 days is 52 whole weeks, so the list keeps the weekday but drifts from the calendar
        ' date. With no leap day in the span, it starts on the 2nd of the same month a year back;
        ' with a leap day, on the 3rd.
        Dim parameterDateLastYear As String = dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

        'add each subsequent date
        For dateCounter = 1 To daysInMonth - 1
            dateCheck = dateCheck.AddDays(1)
            'add to parameter
            parameterDateLastYear = parameterDateLastYear & delimiter & dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Next

        'get each YEAR ON YEAR date

        dateCheck = New Date(thisYear - 1, thisMonth, 1)
        ' Year-on-year uses only the 1st of the chosen month, starting a year back. For year Y the
        ' five dates are the 1st in years Y-1 through Y-5. AddYears on a 1st never needs leap-day
        ' adjustment.
        Dim parameterDateYearOnYear As String = dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

        dateCheck = dateCheck.AddYears(-1)
        'add to parameter
        parameterDateYearOnYear = parameterDateYearOnYear & delimiter & dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

        dateCheck = dateCheck.AddYears(-1)
        'add to parameter
        parameterDateYearOnYear = parameterDateYearOnYear & delimiter & dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

        dateCheck = dateCheck.AddYears(-1)
        'add to parameter
        parameterDateYearOnYear = parameterDateYearOnYear & delimiter & dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)


        ' The fourth AddYears yields the fifth and last date. Reply index 3 is read with exactly
        ' five positions to match.
        dateCheck = dateCheck.AddYears(-1)
        'add to parameter
        parameterDateYearOnYear = parameterDateYearOnYear & delimiter & dateCheck.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)


        Dim myWebserver As Web
        myWebserver = New Web
        myWebserver.Action = "Finance"
        ' The four date lists are appended as name/value pairs after the fixed Finance action. The
        ' text is passed exactly as built, slashes and pipes included.
        myWebserver.ExtraArgs = "&SubAction=" & webAction & "&ThisMonth=" & parameterDateThisMonth & "&LastMonth=" & parameterDateLastMonth & "&LastYear=" & _
            parameterDateLastYear & "&YearOnYear=" & parameterDateYearOnYear
        ' Debug.Print is compiled only into builds with DEBUG defined, so this URL output is
        ' absent from release builds.
        Debug.Print(myWebserver.url)
        myWebserver.ConnectToWebServer()

        ' On failure the server's message is shown in a message box raised from the worker thread.
        ' The handler then returns, leaving every figure field as it was before the call.
        If myWebserver.result = False Then
            MsgBox(myWebserver.serverMessage, MsgBoxStyle.Exclamation)
            myWebserver = Nothing
            Exit Sub
        End If


        'results will be a bunch of figures representing each date in sequence

        'reading daily figures into allocated arrays
        theseFigures = myWebserver.serverMessage.Split(CChar(vbLf))

        Dim splitSet() As String


        ' An empty first line means no holidays: the array becomes Nothing and the count 0.
        ' Readers must check holidayCount before indexing publicHolidays.
        If theseFigures(0) = "" Then
            publicHolidays = Nothing
            holidayCount = 0
        Else
            splitSet = theseFigures(0).Split(CChar(delimiter))

            ' The count is the number of pipe-separated fields. For example, "a|b|c" has upper
            ' bound 2, giving holidayCount 3.
            holidayCount = splitSet.GetUpperBound(0) + 1

            For dateCounter = 0 To holidayCount - 1
                ' Growing with ReDim Preserve one element per pass leaves exactly holidayCount
                ' entries. The first pass shrinks any larger array from an earlier load to one
                ' element.
                ReDim Preserve publicHolidays(dateCounter)
                publicHolidays(dateCounter) = splitSet(dateCounter)
            Next
        End If


        ' 9999999 is a start value above the expected figures, so the first non-empty value
        ' replaces it. If every field is empty, the minimum stays 9999999 and the maximum 0.
        lastMonthMinimum = 9999999
        lastMonthMaximum = 0
        ' Reply index 2 must carry at least daysInMonth pipe-separated fields; any extras are
        ' ignored. An empty field becomes 0 but is left out of the minimum and maximum, whereas an
        ' explicit "0" counts and sets the minimum to 0.
        splitSet = theseFigures(1).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ' Every daily array below uses this same ReDim Preserve pattern. After its loop each
            ' one holds exactly daysInMonth entries, trimming a longer month kept from an earlier
            ' load.
            ReDim Preserve lastMonthFigures(dateCounter)
            If splitSet(dateCounter) = "" Then
                lastMonthFigures(dateCounter) = 0
            Else
                ' CDbl parses text using the current culture's number format. The server's decimal
                ' text must therefore match the machine's decimal separator.
                lastMonthFigures(dateCounter) = CDbl(splitSet(dateCounter))

                If lastMonthFigures(dateCounter) < lastMonthMinimum Then
                    lastMonthMinimum = lastMonthFigures(dateCounter)
                End If

                If lastMonthFigures(dateCounter) > lastMonthMaximum Then
                    lastMonthMaximum = lastMonthFigures(dateCounter)
                End If
            End If
        Next

        lastYearMinimum = 9999999
        lastYearMaximum = 0
        ' Same scheme as the previous block, over the 52-weeks-earlier dates sent as LastYear,
        ' with its own minimum and maximum.
        splitSet = theseFigures(2).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve lastYearFigures(dateCounter)
            If splitSet(dateCounter) = "" Then
                lastYearFigures(dateCounter) = 0
            Else
                lastYearFigures(dateCounter) = CDbl(splitSet(dateCounter))

                If lastYearFigures(dateCounter) < lastYearMinimum Then
                    lastYearMinimum = lastYearFigures(dateCounter)
                End If

                If lastYearFigures(dateCounter) > lastYearMaximum Then
                    lastYearMaximum = lastYearFigures(dateCounter)
                End If
            End If
        Next

        ' previousActuals is written without ReDim. It must already exist with room for indices 0
        ' to 4 before this handler runs; a Nothing array throws NullReferenceException here.
        splitSet = theseFigures(3).Split(CChar(delimiter))
        ' There are exactly five values, one for each year-on-year date, as previousActuals holds.
        For dateCounter = 0 To 4
            If splitSet(dateCounter) = "" Then
                previousActuals(dateCounter) = 0
            Else
                previousActuals(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next


        ' Indices 4 to 6 each hold one value, not a pipe list. Text containing a pipe fails
        ' conversion, and CInt rounds any fraction to a whole number.
        gcpTripsAvailable = CInt(theseFigures(4))
        gcpAmount = CDbl(theseFigures(5))
        ' The index-6 value is stored negated: a server figure of 150 becomes -150, and a negative
        ' one becomes positive.
        gcoExpense = -CDbl(theseFigures(6))

        ' Reset here but filled only by the final loop, from each day's summed walkup total rather
        ' than from any single series.
        thisMonthMinimum = 9999999
        thisMonthMaximum = 0

        'reading daily figures into allocated arrays
        'walkup figures into allocated arrays
        splitSet = theseFigures(7).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupInBoundCBDAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupInBoundCBDAFare(dateCounter) = 0
            Else
                walkupInBoundCBDAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(8).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupInBoundCBDTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupInBoundCBDTrips(dateCounter) = 0
            Else
                walkupInBoundCBDTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        ' Outbound counterpart of the pair at 7 and 8. It also feeds the daily total at the end.
        splitSet = theseFigures(9).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupOutBoundCBDAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupOutBoundCBDAFare(dateCounter) = 0
            Else
                walkupOutBoundCBDAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(10).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupOutBoundCBDTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupOutBoundCBDTrips(dateCounter) = 0
            Else
                walkupOutBoundCBDTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(11).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupInBoundGCAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupInBoundGCAFare(dateCounter) = 0
            Else
                walkupInBoundGCAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(12).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupInBoundGCTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupInBoundGCTrips(dateCounter) = 0
            Else
                walkupInBoundGCTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        ' Indices 11 to 14 repeat the CBD in/out layout for GC; 15 to 18 do the same for Sub.
        splitSet = theseFigures(13).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupOutBoundGCAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupOutBoundGCAFare(dateCounter) = 0
            Else
                walkupOutBoundGCAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(14).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupOutBoundGCTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupOutBoundGCTrips(dateCounter) = 0
            Else
                walkupOutBoundGCTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        splitSet = theseFigures(15).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupInBoundSubAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupInBoundSubAFare(dateCounter) = 0
            Else
                walkupInBoundSubAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(16).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupInBoundSubTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupInBoundSubTrips(dateCounter) = 0
            Else
                walkupInBoundSubTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        splitSet = theseFigures(17).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupOutBoundSubAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupOutBoundSubAFare(dateCounter) = 0
            Else
                walkupOutBoundSubAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(18).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupOutBoundSubTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupOutBoundSubTrips(dateCounter) = 0
            Else
                walkupOutBoundSubTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        ' Indices 19 and 20 are a single weekly pair, not split by direction. Its amount series is
        ' part of the daily total.
        splitSet = theseFigures(19).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupWeeklyAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupWeeklyAFare(dateCounter) = 0
            Else
                walkupWeeklyAFare(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(20).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupWeeklyTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupWeeklyTrips(dateCounter) = 0
            Else
                walkupWeeklyTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        ' Indices 21 and 22 are the transfers pair. Its amount series joins the daily total,
        ' whereas the AC pair at 23 and 24 does not.
        splitSet = theseFigures(21).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupTransfersAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupTransfersAFare(dateCounter) = 0
            Else
                walkupTransfersAFare(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(22).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupTransfersTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupTransfersTrips(dateCounter) = 0
            Else
                walkupTransfersTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        splitSet = theseFigures(23).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupACAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupACAFare(dateCounter) = 0
            Else
                walkupACAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(24).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupACTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupACTrips(dateCounter) = 0
            Else
                walkupACTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        ' Indices 25 to 34 are offline series in the same pairing: CBD, GC, Sub, transfers, AC.
        ' None of them enter the per-day total built at the end.
        splitSet = theseFigures(25).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineCBDAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineCBDAFare(dateCounter) = 0
            Else
                offlineCBDAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(26).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineCBDTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineCBDTrips(dateCounter) = 0
            Else
                offlineCBDTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        splitSet = theseFigures(27).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineGCAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineGCAFare(dateCounter) = 0
            Else
                offlineGCAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(28).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineGCTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineGCTrips(dateCounter) = 0
            Else
                offlineGCTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next


        splitSet = theseFigures(29).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineSubAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineSubAFare(dateCounter) = 0
            Else
                offlineSubAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(30).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineSubTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineSubTrips(dateCounter) = 0
            Else
                offlineSubTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        ' Offline transfers pair, read the same way as the walkup transfers at 21 and 22 except
        ' that its amount series is read with CDbl.
        splitSet = theseFigures(31).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineTransfersAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineTransfersAFare(dateCounter) = 0
            Else
                offlineTransfersAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(32).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineTransfersTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineTransfersTrips(dateCounter) = 0
            Else
                offlineTransfersTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(33).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineACAFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineACAFare(dateCounter) = 0
            Else
                offlineACAFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(34).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineACTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineACTrips(dateCounter) = 0
            Else
                offlineACTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        ' Two single values at indices 35 and 36 sit between the daily series and are read as
        ' plain numbers, not pipe lists.
        qantasTransferFare = CDbl(theseFigures(35))
        virginTransferFare = CDbl(theseFigures(36))

        ' Reset before the test so a flag from an earlier load cannot carry over. It becomes True
        ' only for a value strictly above 10; exactly 10 leaves it False.
        virginFixedAmount = False
        'make sure amount is under or over $10
        If virginTransferFare > 10 Then
            virginFixedAmount = True
        End If

        ' Indices 37 and 38 are trip-count-only daily series with no amount partner, read with
        ' CInt.
        splitSet = theseFigures(37).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve qantasTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                qantasTrips(dateCounter) = 0
            Else
                qantasTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(38).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve virginTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                virginTrips(dateCounter) = 0
            Else
                virginTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        ' Indices 39 to 48 are amount-only daily series in walkup/offline pairs with no trip
        ' counts. None of them feed the daily total.
        splitSet = theseFigures(39).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupLimoFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupLimoFare(dateCounter) = 0
            Else
                walkupLimoFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next


        splitSet = theseFigures(40).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineLimoFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineLimoFare(dateCounter) = 0
            Else
                offlineLimoFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(41).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupSmartPassFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupSmartPassFare(dateCounter) = 0
            Else
                walkupSmartPassFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(42).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineSmartPassFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineSmartPassFare(dateCounter) = 0
            Else
                offlineSmartPassFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(43).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupFunPassFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupFunPassFare(dateCounter) = 0
            Else
                walkupFunPassFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(44).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineFunPassFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineFunPassFare(dateCounter) = 0
            Else
                offlineFunPassFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next


        splitSet = theseFigures(45).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupBrisPassFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupBrisPassFare(dateCounter) = 0
            Else
                walkupBrisPassFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(46).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineBrisPassFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineBrisPassFare(dateCounter) = 0
            Else
                offlineBrisPassFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(47).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupConxionFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupConxionFare(dateCounter) = 0
            Else
                walkupConxionFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(48).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve offlineConxionFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                offlineConxionFare(dateCounter) = 0
            Else
                offlineConxionFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        ' Indices 49 to 53 and 54 to 58 are two groups of five amount-only series. Each group
        ' follows the CBD, GC, Sub, transfers, AC order used by the walkup and offline groups.
        splitSet = theseFigures(49).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve sqCBDFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                sqCBDFare(dateCounter) = 0
            Else
                sqCBDFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(50).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve sqGCFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                sqGCFare(dateCounter) = 0
            Else
                sqGCFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(51).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve sqSubFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                sqSubFare(dateCounter) = 0
            Else
                sqSubFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(52).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve sqTransfersFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                sqTransfersFare(dateCounter) = 0
            Else
                sqTransfersFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(53).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve sqACFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                sqACFare(dateCounter) = 0
            Else
                sqACFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        ' Second group of five starts here, at index 54, in the same order as the group at 49.
        splitSet = theseFigures(54).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve agentCBDFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                agentCBDFare(dateCounter) = 0
            Else
                agentCBDFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(55).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve agentGCFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                agentGCFare(dateCounter) = 0
            Else
                agentGCFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(56).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve agentSubFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                agentSubFare(dateCounter) = 0
            Else
                agentSubFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(57).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve agentTransfersFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                agentTransfersFare(dateCounter) = 0
            Else
                agentTransfersFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(58).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve agentACFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                agentACFare(dateCounter) = 0
            Else
                agentACFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        ' Indices 59 to 78 each carry one target value on its own line. The first ten split into
        ' five walkup and five offline components in matching order.
        targetWalkupCBD = CDbl(theseFigures(59))
        targetWalkupGoldCoast = CDbl(theseFigures(60))
        targetWalkupSuburban = CDbl(theseFigures(61))
        targetWalkupJalnoniaConnect = CDbl(theseFigures(62))
        targetWalkupTerminalTransfers = CDbl(theseFigures(63))

        targetOfflineCBD = CDbl(theseFigures(64))
        targetOfflineGoldCoast = CDbl(theseFigures(65))
        targetOfflineSuburban = CDbl(theseFigures(66))
        targetOfflineJalnoniaConnect = CDbl(theseFigures(67))
        targetOfflineTerminalTransfers = CDbl(theseFigures(68))

        targetWalkupWeeklies = CDbl(theseFigures(69))

        ' The text is parsed as Double, then CInt rounds to the nearest whole number with halves
        ' going to even. For example, 2.5 becomes 2 and 3.5 becomes 4.
        targetWalkupTrips = CInt(CDbl(theseFigures(70)))
        targetOfflineTrips = CInt(CDbl(theseFigures(71)))

        targetWalkupTouristCard = CDbl(theseFigures(72))

        ' The walkup target sums seven parts, including weeklies and the index-72 value; offline
        ' sums only five. For example, walkup parts of 100, 50, 20, 10, 5, 30 and 15 give 230.
        targetWalkup = targetWalkupCBD + targetWalkupGoldCoast + targetWalkupSuburban + targetWalkupJalnoniaConnect + targetWalkupTerminalTransfers + _
            targetWalkupWeeklies + targetWalkupTouristCard

        targetOffline = targetOfflineCBD + targetOfflineGoldCoast + targetOfflineSuburban + targetOfflineJalnoniaConnect + targetOfflineTerminalTransfers

        ' Trip targets are totalled here and kept apart from the amount targets, so targetTotal
        ' never mixes counts with amounts.
        targetTrips = targetWalkupTrips + targetOfflineTrips

        targetTotal = targetWalkup + targetOffline

        ' Indices 73 to 78 are six more targets kept outside targetTotal. The daily series at 79
        ' to 84 follow in the same order.
        targetDomestic = CDbl(theseFigures(73))
        targetQantas = CDbl(theseFigures(74))
        targetVirgin = CDbl(theseFigures(75))
        targetInternational = CDbl(theseFigures(76))
        targetCounter = CDbl(theseFigures(77))
        targetJetStar = CDbl(theseFigures(78))

        ' Indices 79 to 84 are amount-only daily series read with CDbl, one per target above.
        splitSet = theseFigures(79).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve fareDomestic(dateCounter)
            If splitSet(dateCounter) = "" Then
                fareDomestic(dateCounter) = 0
            Else
                fareDomestic(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(80).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve fareQantas(dateCounter)
            If splitSet(dateCounter) = "" Then
                fareQantas(dateCounter) = 0
            Else
                fareQantas(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(81).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve fareVirgin(dateCounter)
            If splitSet(dateCounter) = "" Then
                fareVirgin(dateCounter) = 0
            Else
                fareVirgin(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(82).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve fareInternational(dateCounter)
            If splitSet(dateCounter) = "" Then
                fareInternational(dateCounter) = 0
            Else
                fareInternational(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(83).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve fareCounter(dateCounter)
            If splitSet(dateCounter) = "" Then
                fareCounter(dateCounter) = 0
            Else
                fareCounter(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(84).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve fareJetStar(dateCounter)
            If splitSet(dateCounter) = "" Then
                fareJetStar(dateCounter) = 0
            Else
                fareJetStar(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        ' Indices 85 and 86 form another amount/trip-count pair.
        splitSet = theseFigures(85).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve goCardNominalFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                goCardNominalFare(dateCounter) = 0
            Else
                goCardNominalFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        splitSet = theseFigures(86).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve goCardNominalTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                goCardNominalTrips(dateCounter) = 0
            Else
                goCardNominalTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        ' Index 87 sizes and fills the array; index 88 is then added on top, so each day holds the
        ' sum of both lines.
        splitSet = theseFigures(87).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve kidsTravelFreeTrips(dateCounter)
            If splitSet(dateCounter) = "" Then
                kidsTravelFreeTrips(dateCounter) = 0
            Else
                kidsTravelFreeTrips(dateCounter) = CInt(splitSet(dateCounter))
            End If
        Next

        ' No ReDim here, so this loop relies on the array sized by the loop before it. An empty
        ' field leaves the index-87 value alone: "3" then "" gives 3, while "3" then "2" gives 5.
        splitSet = theseFigures(88).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            If splitSet(dateCounter) <> "" Then
                kidsTravelFreeTrips(dateCounter) = kidsTravelFreeTrips(dateCounter) + CInt(splitSet(dateCounter))
            End If
        Next

        ' This index-89 amount series is the ninth and last input to the daily walkup total.
        splitSet = theseFigures(89).Split(CChar(delimiter))
        For dateCounter = 0 To daysInMonth - 1
            ReDim Preserve walkupTouristFare(dateCounter)
            If splitSet(dateCounter) = "" Then
                walkupTouristFare(dateCounter) = 0
            Else
                walkupTouristFare(dateCounter) = CDbl(splitSet(dateCounter))
            End If
        Next

        ' Indices 90 to 93 are the last four single values, two amounts then two trip counts.
        ' Nothing is read past index 93.
        tourEastCBD = CDbl(theseFigures(90))
        tourEastGoldCoast = CDbl(theseFigures(91))
        tourEastCBDTrips = CInt(theseFigures(92))
        tourEastGoldCoastTrips = CInt(theseFigures(93))

        Dim todaysTotal As Double = 0

        'sum walkup total for each date
        For dateCounter = 0 To daysInMonth - 1

            ' Each day's total adds nine amount arrays: inbound and outbound CBD, GC and Sub,
            ' weekly, transfers, and index 89. AC, offline, agent and the other series are left
            ' out. For example, six directional amounts of 10 plus 5, 3 and 2 give 75.
            todaysTotal = walkupInBoundCBDAFare(dateCounter) + walkupOutBoundCBDAFare(dateCounter) + _
            walkupInBoundGCAFare(dateCounter) + walkupOutBoundGCAFare(dateCounter) + _
            walkupInBoundSubAFare(dateCounter) + walkupOutBoundSubAFare(dateCounter) + _
            walkupWeeklyAFare(dateCounter) + walkupTransfersAFare(dateCounter) + _
            walkupTouristFare(dateCounter)

            ' A zero total is treated as a day without data and skipped for the minimum and
            ' maximum, but it is still stored. If every day totals zero, thisMonthMinimum stays
            ' 9999999 and thisMonthMaximum stays 0.
            If todaysTotal <> 0 Then
                If todaysTotal < thisMonthMinimum Then
                    thisMonthMinimum = todaysTotal
                End If

                If todaysTotal > thisMonthMaximum Then
                    thisMonthMaximum = todaysTotal
                End If
            End If

            ' Ends with daysInMonth entries, index 0 being the 1st. It lines up index for index
            ' with lastMonthFigures and lastYearFigures.
            ReDim Preserve thisMonthFigures(dateCounter)
            thisMonthFigures(dateCounter) = todaysTotal
        Next


    End Sub

End Class
