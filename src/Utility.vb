Namespace Utility

    ''' <summary>
    ''' Touch-screen button types for ButtonArray.Add. Each number picks the click handler that
    ''' ButtonArray attaches, so a value here must match its Case there.
    ''' </summary>
    Public Module Constants

        Public Const start_Button As Integer = 0                 'frmTouchScreen.StartButton
        Public Const upgrade_Button As Integer = 1               'frmTouchScreen.UpgradeButton
        Public Const number1_Button As Integer = 2               'frmTouchScreen.NumberButton1
        Public Const letter1_Button As Integer = 3               'frmTouchScreen.LetterButton1
        Public Const adult_Button As Integer = 4                 'frmTouchScreen.AdultButton1
        Public Const child_Button As Integer = 5                 'frmTouchScreen.ChildButton1
        Public Const infant_Button As Integer = 6                'frmTouchScreen.InfantButton1
        Public Const return_Button As Integer = 7                'frmTouchScreen.ReturnButton1
        Public Const accomodationLetters_Button As Integer = 8   'frmTouchScreen.AccomodationLetter
        Public Const accom_Button As Integer = 9                 'frmTouchScreen.AccomodationSelected
        Public Const large_Button As Integer = 10                'frmTouchScreen.LuggageLargeButton
        Public Const medium_Button As Integer = 11               'frmTouchScreen.LuggageMediumButton
        Public Const small_Button As Integer = 12                'frmTouchScreen.LuggageSmallButton
        Public Const return_Train As Integer = 13                'frmTouchScreen.TrainSelected
        Public Const post_Letter As Integer = 14                 'frmTouchScreen.LetterButton2
        Public Const suburb_Letter As Integer = 15               'frmTouchScreen.SuburbLetter
        Public Const suburbCode_Letter As Integer = 16           'frmTouchScreen.SuburbSelected
        Public Const tripType_Letter As Integer = 17             'frmTouchScreen.ReturnButton2
        Public Const postSaveType_Letter As Integer = 18         'frmTouchScreen.SpecialButton
        Public Const postFlight_Number As Integer = 19           'frmTouchScreen.PostButton
        Public Const OC_TTR_Letter As Integer = 20               'frmTouchScreen.OCTTR
        Public Const OC_Return_TTR_Letter As Integer = 21        'frmTouchScreen.OCRTTR
        Public Const OC_TT_Letter As Integer = 22                'frmTouchScreen.OCTT
        Public Const OC_SQR_Letter As Integer = 23               'frmTouchScreen.OCSQR
        Public Const OCSuburbCode_Letter As Integer = 25         'frmTouchScreen.OCAC
        Public Const OC_RQR_Letter As Integer = 26               'frmTouchScreen.OCRQR
        Public Const childSeat_Button As Integer = 27            'frmTouchScreenSeats.ChildButton
        Public Const infantSeat1_Button As Integer = 28          'frmTouchScreenSeats.InfantButton1
        Public Const infantSeat2_Button As Integer = 29          'frmTouchScreenSeats.InfantButton2
        Public Const oldSeat_Button As Integer = 30              'frmTouchScreenSeats.OldButton
        Public Const pax_Button As Integer = 31                  'frmTouchScreenSpecials.PaxButton
        Public Const qrSpecial_Letter As Integer = 32            'frmTouchScreen.QRSpecialButton
        Public Const oversize_Button As Integer = 33             'frmTouchScreen.LuggageOversizeButton
        Public Const trip_Scan As Integer = 35                   'frmTouchScreen.ScanButton

    End Module

End Namespace

Namespace Utility.Enumerations

    ''' <summary>
    ''' The text box that owns the touch screen's on-screen keypad.
    ''' </summary>
    Public Enum FocusWidget As Integer
        MeetandGreet = 0
        Mobile = 1
        Voucher = 2
        FlightTime = 3
        FlightTime2 = 4
        ReturnDate = 5
        ReturnDate2 = 6
    End Enum

End Namespace
