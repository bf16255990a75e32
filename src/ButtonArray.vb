' Collects touch-screen buttons in a list and wires each button's Click event to a handler on one
' of the touch-screen forms, chosen by an integer button type. The type names come from the
' imported Constants module, so the codes passed to Add must match those names. The default Item
' property returns stored entries as Button in the order they were added.
Imports TABS.Utility.Constants

Public Class ButtonArray
    Inherits CollectionBase

    ''' <summary>
    ''' The button is stored first and a handler attached afterwards; a type matching no case leaves
    ''' the button listed with no click handler. Adding the same button twice lists it twice and
    ''' attaches the handler twice, so one click runs it twice.
    ''' </summary>
    Public Sub Add(ByVal myButton As Button, ByVal buttonType As Integer)

        ' When called addds a button object to the collection.
        ' The type parameter defines what click event is assigned to the button.

        Me.List.Add(myButton)

        ' The handlers belong to four different forms, and which form receives the click depends
        ' only on this type code.
        Select Case buttonType
            Case start_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.StartButton
            Case upgrade_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.UpgradeButton
            Case number1_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.NumberButton1
            Case letter1_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.LetterButton1
            Case adult_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.AdultButton1
            Case child_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.ChildButton1
            Case infant_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.InfantButton1
            Case return_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.ReturnButton1
            Case accomodationLetters_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.AccomodationLetter
            Case accom_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.AccomodationSelected
            Case large_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageLargeButton
            Case medium_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageMediumButton
            Case small_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageSmallButton
            Case return_Train : AddHandler myButton.Click, AddressOf frmTouchScreen.TrainSelected
            Case post_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.LetterButton2
            Case suburb_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.SuburbLetter
            Case suburbCode_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.SuburbSelected
            Case tripType_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.ReturnButton2
            Case postSaveType_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.SpecialButton
            Case postFlight_Number : AddHandler myButton.Click, AddressOf frmTouchScreen.PostButton
            Case OC_TTR_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.OCTTR
            Case OC_Return_TTR_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.OCRTTR
            Case OC_TT_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.OCTT
            Case OC_SQR_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.OCSQR
            Case OCSuburbCode_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.OCAC
            Case OC_RQR_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.OCRQR
            Case childSeat_Button : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.ChildButton
            Case infantSeat1_Button : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.InfantButton1
            Case infantSeat2_Button : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.InfantButton2
            Case oldSeat_Button : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.OldButton
            Case pax_Button : AddHandler myButton.Click, AddressOf frmTouchScreenSpecials.PaxButton
            Case qrSpecial_Letter : AddHandler myButton.Click, AddressOf frmTouchScreen.QRSpecialButton
            Case oversize_Button : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageOversizeButton
            ' This case is matched on the literal value 34 rather than a named constant, so
            ' callers must pass that exact number to reach the luggage form's handler.
            Case 34 : AddHandler myButton.Click, AddressOf frmTouchScreenLuggage.LuggageButton
            Case trip_Scan : AddHandler myButton.Click, AddressOf frmTouchScreen.ScanButton
        End Select

    End Sub

    ''' <summary>
    ''' Casts the stored object back to Button; Index is zero-based, and an index outside the list
    ''' raises from the underlying list.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Button
        Get
            Return CType(Me.List.Item(Index), Button)
        End Get
    End Property

End Class
