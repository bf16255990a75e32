''' <summary>
''' The product of a booking. Each value is the service code that the server stores and that
''' frmReservation.serviceClicked takes, so a journey type and its code convert into each other.
''' </summary>
Public Enum JourneyType As Integer
    JalnoniaConnectSingleAirport = 0
    JalnoniaConnectSingleGoldCoast = 1
    JalnoniaConnectReturnAirport = 2
    JalnoniaConnectReturnGoldCoast = 3
    JalnoniaDirectSingleAirport = 4
    JalnoniaDirectSingleGoldCoast = 5
    JalnoniaDirectReturnAirport = 6
    JalnoniaDirectReturnGoldCoast = 7
    QRSingle = 8
    QRReturn = 9
    SmartPass3Day = 10
    SmartPass5Day = 11
    SmartPass7Day = 12
    SmartPass10Day = 13
    SmartPass14Day = 14
    TerminalTransferSingle = 15
    TerminalTransferReturn = 16
    FunPass3Day = 17
    FunPass5Day = 18
    FunPass7Day = 19
    FunPass10Day = 20
    FunPass14Day = 21
    BrisbanePass = 22
    ToowoombaPass = 30
    ETicketSingleAirport = 31
    ETicketSingleCity = 32
    ETicketReturnAirport = 33
    ETicketReturnCity = 34

    ' Older products that the email confirmation still tests for. No service code selects them.
    SNMT
    MNMT
    SingleETicketToAirport
    SingleETicketFromAirport
    ReturnETicketFromAirport
    ReturnETicketToAirport
End Enum

''' <summary>
''' Where a booking starts and whether it comes back.
''' </summary>
Public Enum TravelType As Integer
    AirportSingle = 0
    AirportReturn = 1
    GoldCoastSingle = 2
    GoldCoastReturn = 3
    CitySingle = 4
    CityReturn = 5
End Enum
