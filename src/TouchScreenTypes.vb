''' <summary>
''' A pre-booked trip listed on the touch screen's start page, from one line of the Manifest reply.
''' </summary>
Public Structure bookType
    Dim bookingID As String
    Dim serviceType As String   'Service code as the server sends it, e.g. "0" or "16"
    Dim serviceName As String
    Dim partyName As String
    Dim flightNumber As String
    Dim flightTime As String    'hh:mm, or empty when no time was booked
End Structure

''' <summary>
''' An accommodation house offered on the touch screen's accommodation page.
''' </summary>
Public Structure accomType
    Dim name As String
    Dim address As String
    Dim suburb As String
End Structure

''' <summary>
''' A Jalnonia Connect fare special. It is offered only to parties with at least minAdults adults
''' and minChildren children.
''' </summary>
Public Structure specialType
    Dim fareID As String
    Dim specialName As String
    Dim minAdults As Integer
    Dim minChildren As Integer
    Dim specialDate As String   'Date range shown under the special
End Structure
