Imports System.IO
Imports System.Text

''' <summary>
''' Writes one worksheet as an Excel 2.1 (BIFF2) .xls file. Open it, set the page options and fonts,
''' write the cells (rows and columns are 1-based), then close it. Settings and cells are held until
''' CloseSpreadsheet, which writes the records in the order the format asks for.
''' Rows 1 to 65536 and columns 1 to 256 can be written; cells outside are not.
''' </summary>
Public Class Excel

    Public Enum ValueTypes
        xlsInteger = 0
        xlsNumber = 1
        xlsText = 2
    End Enum

    ' Values are the alignment bits of the cell attributes.
    Public Enum CellAlignment
        xlsGeneralAlign = 0
        xlsLeftAlign = 1
        xlsCentreAlign = 2
        xlsRightAlign = 3
    End Enum

    ' Values are the font index bits of the cell attributes: the order of the SetFont calls.
    Public Enum CellFont
        xlsFont0 = &H0
        xlsFont1 = &H40
        xlsFont2 = &H80
        xlsFont3 = &HC0
    End Enum

    ' Values are the protection bits of the cell attributes.
    Public Enum CellHiddenLocked
        xlsNormal = &H0
        xlsLocked = &H40
        xlsHidden = &H80
    End Enum

    ' Values are the record numbers of the margin records.
    Public Enum MarginTypes
        xlsLeftMargin = &H26
        xlsRightMargin = &H27
        xlsTopMargin = &H28
        xlsBottomMargin = &H29
    End Enum

    <Flags()> _
    Public Enum FontFormatting
        xlsNoFormat = 0
        xlsBold = 1
        xlsItalic = 2
        xlsUnderline = 4
        xlsStrikeout = 8
    End Enum

    Private Const recBLANK As Integer = &H1
    Private Const recINTEGER As Integer = &H2
    Private Const recNUMBER As Integer = &H3
    Private Const recLABEL As Integer = &H4
    Private Const recDIMENSIONS As Integer = &H0
    Private Const recBOF As Integer = &H9
    Private Const recEOF As Integer = &HA
    Private Const recHEADER As Integer = &H14
    Private Const recFOOTER As Integer = &H15
    Private Const recFORMAT As Integer = &H1E
    Private Const recCOLWIDTH As Integer = &H24
    Private Const recPRINTGRIDLINES As Integer = &H2B
    Private Const recFONT As Integer = &H31
    Private Const recCODEPAGE As Integer = &H42
    Private Const recXF As Integer = &H43
    Private Const recIXFE As Integer = &H44

    Private Const maxRows As Integer = 65536
    Private Const maxColumns As Integer = 256
    Private Const maxFonts As Integer = 4

    Private outFile As FileStream
    Private cellStream As MemoryStream
    Private cells As BinaryWriter
    Private textEncoding As Encoding = Encoding.GetEncoding(1252)

    Private printGrid As Boolean = False
    Private headerText As String = ""
    Private footerText As String = ""
    Private margins As New Dictionary(Of MarginTypes, Double)
    Private fonts As New List(Of Byte())
    Private columnWidths As New List(Of Integer())
    ' Each XF record is a font, protection and alignment combination used by the cells.
    Private xfList As New List(Of Integer)

    Private firstRow As Integer = Integer.MaxValue
    Private lastRow As Integer = -1
    Private firstColumn As Integer = Integer.MaxValue
    Private lastColumn As Integer = -1

    ''' <summary>
    ''' Creates (or replaces) the file. Returns False, and writes nothing, when it can't be created.
    ''' </summary>
    Public Function OpenSpreadsheet(ByVal fileName As String) As Boolean

        Try
            outFile = New FileStream(fileName, FileMode.Create, FileAccess.Write, FileShare.Read)
        Catch ex As Exception
            outFile = Nothing
            Return False
        End Try

        cellStream = New MemoryStream
        cells = New BinaryWriter(cellStream)
        ' XF 0: font 0, general alignment, not locked.
        xfList.Clear()
        xfList.Add(0)
        Return True

    End Function

    Public Sub PrintGridLines(ByVal gridLines As Boolean)
        printGrid = gridLines
    End Sub

    ''' <summary>
    ''' Margin in inches.
    ''' </summary>
    Public Sub SetMargin(ByVal margin As MarginTypes, ByVal marginValue As Double)
        margins(margin) = marginValue
    End Sub

    ''' <summary>
    ''' Adds the next font: the first call is xlsFont0, the second xlsFont1, and so on up to xlsFont3.
    ''' </summary>
    Public Sub SetFont(ByVal fontName As String, ByVal fontHeight As Integer, ByVal fontFormat As FontFormatting)

        If fonts.Count >= maxFonts Then Exit Sub

        Dim record As New MemoryStream
        Dim w As New BinaryWriter(record)
        w.Write(CUShort(Math.Min(Math.Max(fontHeight, 1), 409) * 20))
        w.Write(CUShort(fontFormat And &HF))
        writeByteString(w, fontName)
        fonts.Add(record.ToArray)

    End Sub

    ''' <summary>
    ''' Sets one width, in characters, for columns firstCol to lastCol.
    ''' </summary>
    Public Sub SetColumnWidth(ByVal firstCol As Integer, ByVal lastCol As Integer, ByVal widthValue As Integer)

        If firstCol < 1 Then firstCol = 1
        If lastCol > maxColumns Then lastCol = maxColumns
        If lastCol < firstCol Then Exit Sub
        columnWidths.Add(New Integer() {firstCol - 1, lastCol - 1, Math.Min(Math.Max(widthValue, 0), 255) * 256})

    End Sub

    ''' <summary>
    ''' The page header, centred. An ampersand is printed as itself.
    ''' </summary>
    Public Sub SetHeader(ByVal header As String)
        headerText = header
    End Sub

    ''' <summary>
    ''' The page footer, centred. An ampersand is printed as itself.
    ''' </summary>
    Public Sub SetFooter(ByVal footer As String)
        footerText = footer
    End Sub

    ''' <summary>
    ''' Writes one cell. A number or integer that doesn't convert is written as text; an empty text
    ''' cell is written blank, keeping its format.
    ''' </summary>
    Public Sub WriteValue(ByVal valueType As ValueTypes, ByVal cellFontUsed As CellFont, ByVal alignment As CellAlignment, ByVal hiddenLocked As CellHiddenLocked, ByVal row As Integer, ByVal col As Integer, ByVal value As Object)

        If cells Is Nothing Then Exit Sub
        If row < 1 Or row > maxRows Or col < 1 Or col > maxColumns Then Exit Sub

        Dim text As String = ""
        If Not value Is Nothing AndAlso Not IsDBNull(value) Then text = value.ToString

        Dim number As Double
        If valueType <> ValueTypes.xlsText Then
            Try
                number = CDbl(value)
            Catch ex As Exception
                valueType = ValueTypes.xlsText
            End Try
        End If

        If valueType = ValueTypes.xlsInteger Then
            If number <> Math.Floor(number) Or number < 0 Or number > UShort.MaxValue Then valueType = ValueTypes.xlsNumber
        End If

        Dim recordType As Integer
        Dim length As Integer = 7
        Dim textBytes() As Byte = Nothing
        Select Case valueType
            Case ValueTypes.xlsInteger
                recordType = recINTEGER
                length += 2
            Case ValueTypes.xlsNumber
                recordType = recNUMBER
                length += 8
            Case Else
                If text.Length = 0 Then
                    recordType = recBLANK
                Else
                    recordType = recLABEL
                    textBytes = textEncoding.GetBytes(If(text.Length > 255, text.Substring(0, 255), text))
                    length += 1 + textBytes.Length
                End If
        End Select

        ' The XF index goes in the low bits of the first attribute byte; the same font, protection
        ' and alignment bits are repeated in the attributes for readers that don't read XF records.
        Dim xf As Integer = (CInt(cellFontUsed) And &HC0) Or ((CInt(hiddenLocked) And &HC0) << 8) Or ((CInt(alignment) And &H7) << 16)
        Dim xfIndex As Integer = xfList.IndexOf(xf)
        If xfIndex = -1 Then
            xfIndex = xfList.Count
            xfList.Add(xf)
        End If
        ' The attributes hold XF indexes up to 62; 63 means an IXFE record before the cell holds it.
        If xfIndex > 62 Then
            cells.Write(CUShort(recIXFE))
            cells.Write(CUShort(2))
            cells.Write(CUShort(xfIndex))
            xfIndex = 63
        End If

        cells.Write(CUShort(recordType))
        cells.Write(CUShort(length))
        cells.Write(CUShort(row - 1))
        cells.Write(CUShort(col - 1))
        cells.Write(CByte((hiddenLocked And &HC0) Or xfIndex))
        cells.Write(CByte(cellFontUsed And &HC0))
        cells.Write(CByte(alignment And &H7))
        Select Case recordType
            Case recINTEGER
                cells.Write(CUShort(number))
            Case recNUMBER
                cells.Write(number)
            Case recLABEL
                cells.Write(CByte(textBytes.Length))
                cells.Write(textBytes)
        End Select

        If row - 1 < firstRow Then firstRow = row - 1
        If row - 1 > lastRow Then lastRow = row - 1
        If col - 1 < firstColumn Then firstColumn = col - 1
        If col - 1 > lastColumn Then lastColumn = col - 1

    End Sub

    ''' <summary>
    ''' Writes the file and closes it.
    ''' </summary>
    Public Sub CloseSpreadsheet()

        If outFile Is Nothing Then Exit Sub

        Try
            Dim w As New BinaryWriter(outFile)

            ' BOF: BIFF2, worksheet.
            writeRecord(w, recBOF, New Byte() {2, 0, &H10, 0})
            writeRecord(w, recCODEPAGE, BitConverter.GetBytes(CUShort(1252)))

            If fonts.Count = 0 Then SetFont("Arial", 10, FontFormatting.xlsNoFormat)
            For Each font As Byte() In fonts
                writeRecord(w, recFONT, font)
            Next

            Dim general As New MemoryStream
            writeByteString(New BinaryWriter(general), "General")
            writeRecord(w, recFORMAT, general.ToArray)

            ' XF: font index, unused, format 0 with the protection bits, alignment.
            For Each xf As Integer In xfList
                Dim fontIndex As Integer = (xf And &HC0) >> 6
                If fontIndex >= fonts.Count Then fontIndex = 0
                writeRecord(w, recXF, New Byte() {CByte(fontIndex), 0, CByte((xf >> 8) And &HC0), CByte((xf >> 16) And &H7)})
            Next

            writeRecord(w, recPRINTGRIDLINES, BitConverter.GetBytes(CUShort(If(printGrid, 1, 0))))
            writeHeaderFooter(w, recHEADER, headerText)
            writeHeaderFooter(w, recFOOTER, footerText)
            For Each margin As KeyValuePair(Of MarginTypes, Double) In margins
                writeRecord(w, margin.Key, BitConverter.GetBytes(margin.Value))
            Next

            For Each width As Integer() In columnWidths
                Dim record As New MemoryStream
                Dim r As New BinaryWriter(record)
                r.Write(CByte(width(0)))
                r.Write(CByte(width(1)))
                r.Write(CUShort(width(2)))
                writeRecord(w, recCOLWIDTH, record.ToArray)
            Next

            ' DIMENSIONS: first row, last row + 1, first column, last column + 1.
            Dim dimensions As New MemoryStream
            Dim d As New BinaryWriter(dimensions)
            If lastRow = -1 Then
                d.Write(New Byte(7) {})
            Else
                d.Write(CUShort(firstRow))
                d.Write(CUShort(lastRow + 1))
                d.Write(CUShort(firstColumn))
                d.Write(CUShort(lastColumn + 1))
            End If
            writeRecord(w, recDIMENSIONS, dimensions.ToArray)

            cells.Flush()
            w.Write(cellStream.ToArray)

            writeRecord(w, recEOF, New Byte() {})
            w.Flush()
        Finally
            outFile.Close()
            outFile = Nothing
            cells = Nothing
            cellStream = Nothing
        End Try

    End Sub

    Private Sub writeRecord(ByVal w As BinaryWriter, ByVal recordType As Integer, ByVal data() As Byte)
        w.Write(CUShort(recordType))
        w.Write(CUShort(data.Length))
        w.Write(data)
    End Sub

    ' A BIFF2 string: one length byte, then at most 255 bytes of text.
    Private Sub writeByteString(ByVal w As BinaryWriter, ByVal text As String)
        Dim bytes() As Byte = textEncoding.GetBytes(If(text, ""))
        Dim length As Integer = Math.Min(bytes.Length, 255)
        w.Write(CByte(length))
        w.Write(bytes, 0, length)
    End Sub

    ' An empty HEADER or FOOTER record means none. "&" starts a code in these strings, so it is doubled.
    Private Sub writeHeaderFooter(ByVal w As BinaryWriter, ByVal recordType As Integer, ByVal text As String)
        If String.IsNullOrEmpty(text) Then
            writeRecord(w, recordType, New Byte() {})
        Else
            Dim record As New MemoryStream
            writeByteString(New BinaryWriter(record), text.Replace("&", "&&"))
            writeRecord(w, recordType, record.ToArray)
        End If
    End Sub

End Class
