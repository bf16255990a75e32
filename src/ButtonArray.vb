''' <summary>
''' Holds touch-screen buttons and wires each one's Click to a form handler chosen by a type number.
''' </summary>
Public Class ButtonArray
    Inherits CollectionBase

    Public Sub Add(ByVal myButton As Button, ByVal buttonType As Integer)

        ' When called addds a button object to the collection.
        ' The type parameter defines what click event is assigned to the button.

        Me.List.Add(myButton)

        ' Types 0 to 23 and 25 to 35 attach a handler. Any other number stores the button with no
        ' click action. Adding the same button twice attaches its handler twice, so one click runs
        ' it twice.
        Select Case buttonType
            Case 0 : AddHandler myButton.Click, AddressOf frmTouchScreen.StartButton
            Case 1 : AddHandler myButton.Click, AddressOf frmTouchScreen.UpgradeButton
            Case 2 : AddHandler myButton.Click, AddressOf frmTouchScreen.NumberButton1
            Case 3 : AddHandler myButton.Click, AddressOf frmTouchScreen.LetterButton1
            Case 4 : AddHandler myButton.Click, AddressOf frmTouchScreen.AdultButton1
            Case 5 : AddHandler myButton.Click, AddressOf frmTouchScreen.ChildButton1
            Case 6 : AddHandler myButton.Click, AddressOf frmTouchScreen.InfantButton1
            Case 7 : AddHandler myButton.Click, AddressOf frmTouchScreen.ReturnButton1
            Case 8 : AddHandler myButton.Click, AddressOf frmTouchScreen.AccomodationLetter
            Case 9 : AddHandler myButton.Click, AddressOf frmTouchScreen.AccomodationSelected
            Case 10 : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageLargeButton
            Case 11 : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageMediumButton
            Case 12 : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageSmallButton
            Case 13 : AddHandler myButton.Click, AddressOf frmTouchScreen.TrainSelected
            Case 14 : AddHandler myButton.Click, AddressOf frmTouchScreen.LetterButton2
            Case 15 : AddHandler myButton.Click, AddressOf frmTouchScreen.SuburbLetter
            Case 16 : AddHandler myButton.Click, AddressOf frmTouchScreen.SuburbSelected
            Case 17 : AddHandler myButton.Click, AddressOf frmTouchScreen.ReturnButton2
            Case 18 : AddHandler myButton.Click, AddressOf frmTouchScreen.SpecialButton
            Case 19 : AddHandler myButton.Click, AddressOf frmTouchScreen.PostButton
            Case 20 : AddHandler myButton.Click, AddressOf frmTouchScreen.OCTTR
            Case 21 : AddHandler myButton.Click, AddressOf frmTouchScreen.OCRTTR
            Case 22 : AddHandler myButton.Click, AddressOf frmTouchScreen.OCTT
            Case 23 : AddHandler myButton.Click, AddressOf frmTouchScreen.OCSQR
            Case 25 : AddHandler myButton.Click, AddressOf frmTouchScreen.OCAC
            Case 26 : AddHandler myButton.Click, AddressOf frmTouchScreen.OCRQR
            Case 27 : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.ChildButton
            Case 28 : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.InfantButton1
            Case 29 : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.InfantButton2
            Case 30 : AddHandler myButton.Click, AddressOf frmTouchScreenSeats.OldButton
            Case 31 : AddHandler myButton.Click, AddressOf frmTouchScreenSpecials.PaxButton
            Case 32 : AddHandler myButton.Click, AddressOf frmTouchScreen.QRSpecialButton
            Case 33 : AddHandler myButton.Click, AddressOf frmTouchScreen.LuggageOversizeButton
            Case 34 : AddHandler myButton.Click, AddressOf frmTouchScreenLuggage.LuggageButton
            Case 35 : AddHandler myButton.Click, AddressOf frmTouchScreen.ScanButton
        End Select

    End Sub

    ''' <summary>
    ''' The cast assumes only Buttons are stored, which Add ensures.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Button
        Get
            Return CType(Me.List.Item(Index), Button)
        End Get
    End Property

End Class
