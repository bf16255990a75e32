' Fills the form's control collections from its designer-made buttons and labels when the form
' first loads. It then sets two terminal fields, calls restartSheet and starts a tick counter at
' zero. Button collections take each button together with a second value that is the same for a
' whole group, so a handler working from a collection can tell which kind of button was pressed.
' Label collections take labels only, in row order. The collection fields, restartSheet and
' loadBookings are shared through the instance of this partial class. A timer handler counts ticks
' while panelStart is visible and calls loadBookings every 300 of them.
Imports TABS.Utility.Constants

Partial Public Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads, before it is shown. Every collection is filled here before
    ''' restartSheet runs at the end, and before any handler that looks buttons up in these
    ''' collections can fire. A control left out of its group is absent from anything that walks or
    ''' searches that collection.
    ''' </summary>
    Private Sub frmTouchScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ten start buttons, numbered 1 to 10, each paired with start_Button. All four start
        ' groups have ten members added in the same 1-to-10 order, so position N in each refers to
        ' the same numbered row. Adding or removing a row means doing so in all four.
        startButtons.Add(cmdStartPB1, start_Button)
        startButtons.Add(cmdStartPB2, start_Button)
        startButtons.Add(cmdStartPB3, start_Button)
        startButtons.Add(cmdStartPB4, start_Button)
        startButtons.Add(cmdStartPB5, start_Button)
        startButtons.Add(cmdStartPB6, start_Button)
        startButtons.Add(cmdStartPB7, start_Button)
        startButtons.Add(cmdStartPB8, start_Button)
        startButtons.Add(cmdStartPB9, start_Button)
        startButtons.Add(cmdStartPB10, start_Button)

        ' Upgrade buttons follow the same 1-to-10 numbering as the start buttons. They are paired
        ' with upgrade_Button rather than start_Button, so the two groups stay distinguishable.
        upgradeButtons.Add(cmdUpgrade1, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade2, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade3, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade4, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade5, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade6, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade7, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade8, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade9, upgrade_Button)
        upgradeButtons.Add(cmdUpgrade10, upgrade_Button)

        ' Label collections take a single argument, so position is the only link between a label
        ' and its row; labStartName1 is added first.
        startName.Add(labStartName1)
        startName.Add(labStartName2)
        startName.Add(labStartName3)
        startName.Add(labStartName4)
        startName.Add(labStartName5)
        startName.Add(labStartName6)
        startName.Add(labStartName7)
        startName.Add(labStartName8)
        startName.Add(labStartName9)
        startName.Add(labStartName10)

        ' Time labels are added in the same 1-to-10 order as the name labels, keeping them aligned
        ' by position.
        startTime.Add(labStartTime1)
        startTime.Add(labStartTime2)
        startTime.Add(labStartTime3)
        startTime.Add(labStartTime4)
        startTime.Add(labStartTime5)
        startTime.Add(labStartTime6)
        startTime.Add(labStartTime7)
        startTime.Add(labStartTime8)
        startTime.Add(labStartTime9)
        startTime.Add(labStartTime10)

        ' Flight labels complete the third label column for the same ten rows, again added 1 to
        ' 10.
        startFlight.Add(labStartFlight1)
        startFlight.Add(labStartFlight2)
        startFlight.Add(labStartFlight3)
        startFlight.Add(labStartFlight4)
        startFlight.Add(labStartFlight5)
        startFlight.Add(labStartFlight6)
        startFlight.Add(labStartFlight7)
        startFlight.Add(labStartFlight8)
        startFlight.Add(labStartFlight9)
        startFlight.Add(labStartFlight10)

        ' The digit 0 is added after 9, not first, so the order is 1, 2, ... 9, 0 rather than
        ' numeric order. The tenth entry is ButtonPN0, and code that turns a position into a digit
        ' has to allow for this.
        numberButtons1.Add(ButtonPN1, number1_Button)
        numberButtons1.Add(ButtonPN2, number1_Button)
        numberButtons1.Add(ButtonPN3, number1_Button)
        numberButtons1.Add(ButtonPN4, number1_Button)
        numberButtons1.Add(ButtonPN5, number1_Button)
        numberButtons1.Add(ButtonPN6, number1_Button)
        numberButtons1.Add(ButtonPN7, number1_Button)
        numberButtons1.Add(ButtonPN8, number1_Button)
        numberButtons1.Add(ButtonPN9, number1_Button)
        numberButtons1.Add(ButtonPN0, number1_Button)

        ' 30 keys: the 26 letters A to Z in order, then ampersand, comma, full stop and quote. All
        ' are paired with letter1_Button, so the paired value treats punctuation and letters
        ' alike.
        letterButtons1.Add(ButtonA, letter1_Button)
        letterButtons1.Add(ButtonB, letter1_Button)
        letterButtons1.Add(ButtonC, letter1_Button)
        letterButtons1.Add(ButtonD, letter1_Button)
        letterButtons1.Add(ButtonE, letter1_Button)
        letterButtons1.Add(ButtonF, letter1_Button)
        letterButtons1.Add(ButtonG, letter1_Button)
        letterButtons1.Add(ButtonH, letter1_Button)
        letterButtons1.Add(ButtonI, letter1_Button)
        letterButtons1.Add(ButtonJ, letter1_Button)
        letterButtons1.Add(ButtonK, letter1_Button)
        letterButtons1.Add(ButtonL, letter1_Button)
        letterButtons1.Add(ButtonM, letter1_Button)
        letterButtons1.Add(ButtonN, letter1_Button)
        letterButtons1.Add(ButtonO, letter1_Button)
        letterButtons1.Add(ButtonP, letter1_Button)
        letterButtons1.Add(ButtonQ, letter1_Button)
        letterButtons1.Add(ButtonR, letter1_Button)
        letterButtons1.Add(ButtonS, letter1_Button)
        letterButtons1.Add(ButtonT, letter1_Button)
        letterButtons1.Add(ButtonU, letter1_Button)
        letterButtons1.Add(ButtonV, letter1_Button)
        letterButtons1.Add(ButtonW, letter1_Button)
        letterButtons1.Add(ButtonX, letter1_Button)
        letterButtons1.Add(ButtonY, letter1_Button)
        letterButtons1.Add(ButtonZ, letter1_Button)
        letterButtons1.Add(ButtonAmpersand, letter1_Button)
        letterButtons1.Add(ButtonComma, letter1_Button)
        letterButtons1.Add(ButtonFullStop, letter1_Button)
        letterButtons1.Add(ButtonQuote, letter1_Button)

        ' Nine cmdAdult buttons numbered 1 to 9. Unlike the keypads, this group has no zero
        ' button.
        adultButtons1.Add(cmdAdult1, adult_Button)
        adultButtons1.Add(cmdAdult2, adult_Button)
        adultButtons1.Add(cmdAdult3, adult_Button)
        adultButtons1.Add(cmdAdult4, adult_Button)
        adultButtons1.Add(cmdAdult5, adult_Button)
        adultButtons1.Add(cmdAdult6, adult_Button)
        adultButtons1.Add(cmdAdult7, adult_Button)
        adultButtons1.Add(cmdAdult8, adult_Button)
        adultButtons1.Add(cmdAdult9, adult_Button)

        ' Nine cmdChild buttons numbered 1 to 9, matching the cmdAdult group in size but with
        ' their own paired value.
        childButtons1.Add(cmdChild1, child_Button)
        childButtons1.Add(cmdChild2, child_Button)
        childButtons1.Add(cmdChild3, child_Button)
        childButtons1.Add(cmdChild4, child_Button)
        childButtons1.Add(cmdChild5, child_Button)
        childButtons1.Add(cmdChild6, child_Button)
        childButtons1.Add(cmdChild7, child_Button)
        childButtons1.Add(cmdChild8, child_Button)
        childButtons1.Add(cmdChild9, child_Button)

        ' Only five cmdInfants buttons, numbered 1 to 5, so this group is shorter than the adult
        ' and child groups.
        infantButtons1.Add(cmdInfants1, infant_Button)
        infantButtons1.Add(cmdInfants2, infant_Button)
        infantButtons1.Add(cmdInfants3, infant_Button)
        infantButtons1.Add(cmdInfants4, infant_Button)
        infantButtons1.Add(cmdInfants5, infant_Button)

        ' Ten cmdTravel buttons paired with return_Button, in the same 1 to 9 then 0 order as the
        ' digit keypad above.
        returnButtons1.Add(cmdTravel1, return_Button)
        returnButtons1.Add(cmdTravel2, return_Button)
        returnButtons1.Add(cmdTravel3, return_Button)
        returnButtons1.Add(cmdTravel4, return_Button)
        returnButtons1.Add(cmdTravel5, return_Button)
        returnButtons1.Add(cmdTravel6, return_Button)
        returnButtons1.Add(cmdTravel7, return_Button)
        returnButtons1.Add(cmdTravel8, return_Button)
        returnButtons1.Add(cmdTravel9, return_Button)
        returnButtons1.Add(cmdTravel0, return_Button)

        ' Thirteen accommodation letter buttons covering A through M only; the letters N to Z have
        ' no button in this group.
        accomLetters.Add(cmdAccomA, accomodationLetters_Button)
        accomLetters.Add(cmdAccomB, accomodationLetters_Button)
        accomLetters.Add(cmdAccomC, accomodationLetters_Button)
        accomLetters.Add(cmdAccomD, accomodationLetters_Button)
        accomLetters.Add(cmdAccomE, accomodationLetters_Button)
        accomLetters.Add(cmdAccomF, accomodationLetters_Button)
        accomLetters.Add(cmdAccomG, accomodationLetters_Button)
        accomLetters.Add(cmdAccomH, accomodationLetters_Button)
        accomLetters.Add(cmdAccomI, accomodationLetters_Button)
        accomLetters.Add(cmdAccomJ, accomodationLetters_Button)
        accomLetters.Add(cmdAccomK, accomodationLetters_Button)
        accomLetters.Add(cmdAccomL, accomodationLetters_Button)
        accomLetters.Add(cmdAccomM, accomodationLetters_Button)

        ' Eighteen name labels numbered 0 to 17, added starting at 0. With a zero-based list,
        ' labAccom5 sits at index 5.
        accomName.Add(labAccom0)
        accomName.Add(labAccom1)
        accomName.Add(labAccom2)
        accomName.Add(labAccom3)
        accomName.Add(labAccom4)
        accomName.Add(labAccom5)
        accomName.Add(labAccom6)
        accomName.Add(labAccom7)
        accomName.Add(labAccom8)
        accomName.Add(labAccom9)
        accomName.Add(labAccom10)
        accomName.Add(labAccom11)
        accomName.Add(labAccom12)
        accomName.Add(labAccom13)
        accomName.Add(labAccom14)
        accomName.Add(labAccom15)
        accomName.Add(labAccom16)
        accomName.Add(labAccom17)

        ' Address labels use the same 0-to-17 numbering and count as the name labels, so the same
        ' position gives the same row.
        accomAddress.Add(labAddress0)
        accomAddress.Add(labAddress1)
        accomAddress.Add(labAddress2)
        accomAddress.Add(labAddress3)
        accomAddress.Add(labAddress4)
        accomAddress.Add(labAddress5)
        accomAddress.Add(labAddress6)
        accomAddress.Add(labAddress7)
        accomAddress.Add(labAddress8)
        accomAddress.Add(labAddress9)
        accomAddress.Add(labAddress10)
        accomAddress.Add(labAddress11)
        accomAddress.Add(labAddress12)
        accomAddress.Add(labAddress13)
        accomAddress.Add(labAddress14)
        accomAddress.Add(labAddress15)
        accomAddress.Add(labAddress16)
        accomAddress.Add(labAddress17)

        ' Suburb labels are the third column of the same eighteen rows, added in the same order.
        accomSuburb.Add(labSuburb0)
        accomSuburb.Add(labSuburb1)
        accomSuburb.Add(labSuburb2)
        accomSuburb.Add(labSuburb3)
        accomSuburb.Add(labSuburb4)
        accomSuburb.Add(labSuburb5)
        accomSuburb.Add(labSuburb6)
        accomSuburb.Add(labSuburb7)
        accomSuburb.Add(labSuburb8)
        accomSuburb.Add(labSuburb9)
        accomSuburb.Add(labSuburb10)
        accomSuburb.Add(labSuburb11)
        accomSuburb.Add(labSuburb12)
        accomSuburb.Add(labSuburb13)
        accomSuburb.Add(labSuburb14)
        accomSuburb.Add(labSuburb15)
        accomSuburb.Add(labSuburb16)
        accomSuburb.Add(labSuburb17)

        ' Eighteen accommodation buttons, 0 to 17, one per name, address and suburb row. Keeping
        ' all four accommodation groups the same length keeps position N meaning the same row in
        ' each.
        accomButtons.Add(cmdAccom0, accom_Button)
        accomButtons.Add(cmdAccom1, accom_Button)
        accomButtons.Add(cmdAccom2, accom_Button)
        accomButtons.Add(cmdAccom3, accom_Button)
        accomButtons.Add(cmdAccom4, accom_Button)
        accomButtons.Add(cmdAccom5, accom_Button)
        accomButtons.Add(cmdAccom6, accom_Button)
        accomButtons.Add(cmdAccom7, accom_Button)
        accomButtons.Add(cmdAccom8, accom_Button)
        accomButtons.Add(cmdAccom9, accom_Button)
        accomButtons.Add(cmdAccom10, accom_Button)
        accomButtons.Add(cmdAccom11, accom_Button)
        accomButtons.Add(cmdAccom12, accom_Button)
        accomButtons.Add(cmdAccom13, accom_Button)
        accomButtons.Add(cmdAccom14, accom_Button)
        accomButtons.Add(cmdAccom15, accom_Button)
        accomButtons.Add(cmdAccom16, accom_Button)
        accomButtons.Add(cmdAccom17, accom_Button)

        ' The first of four size groups (cmdLO, cmdLL, cmdLM, cmdLS), each of ten buttons numbered
        ' 0 to 9 with 0 added first, unlike the keypads above where 0 comes last. Each group has
        ' its own paired value, so the value identifies which of the four groups a button is in.
        oversizeButtons.Add(cmdLO0, oversize_Button)
        oversizeButtons.Add(cmdLO1, oversize_Button)
        oversizeButtons.Add(cmdLO2, oversize_Button)
        oversizeButtons.Add(cmdLO3, oversize_Button)
        oversizeButtons.Add(cmdLO4, oversize_Button)
        oversizeButtons.Add(cmdLO5, oversize_Button)
        oversizeButtons.Add(cmdLO6, oversize_Button)
        oversizeButtons.Add(cmdLO7, oversize_Button)
        oversizeButtons.Add(cmdLO8, oversize_Button)
        oversizeButtons.Add(cmdLO9, oversize_Button)

        ' The cmdLL group: 0 to 9 in order, paired with large_Button.
        largeButtons.Add(cmdLL0, large_Button)
        largeButtons.Add(cmdLL1, large_Button)
        largeButtons.Add(cmdLL2, large_Button)
        largeButtons.Add(cmdLL3, large_Button)
        largeButtons.Add(cmdLL4, large_Button)
        largeButtons.Add(cmdLL5, large_Button)
        largeButtons.Add(cmdLL6, large_Button)
        largeButtons.Add(cmdLL7, large_Button)
        largeButtons.Add(cmdLL8, large_Button)
        largeButtons.Add(cmdLL9, large_Button)

        ' The cmdLM group: 0 to 9 in order, paired with medium_Button.
        mediumButtons.Add(cmdLM0, medium_Button)
        mediumButtons.Add(cmdLM1, medium_Button)
        mediumButtons.Add(cmdLM2, medium_Button)
        mediumButtons.Add(cmdLM3, medium_Button)
        mediumButtons.Add(cmdLM4, medium_Button)
        mediumButtons.Add(cmdLM5, medium_Button)
        mediumButtons.Add(cmdLM6, medium_Button)
        mediumButtons.Add(cmdLM7, medium_Button)
        mediumButtons.Add(cmdLM8, medium_Button)
        mediumButtons.Add(cmdLM9, medium_Button)

        ' The cmdLS group: 0 to 9 in order, paired with small_Button.
        smallButtons.Add(cmdLS0, small_Button)
        smallButtons.Add(cmdLS1, small_Button)
        smallButtons.Add(cmdLS2, small_Button)
        smallButtons.Add(cmdLS3, small_Button)
        smallButtons.Add(cmdLS4, small_Button)
        smallButtons.Add(cmdLS5, small_Button)
        smallButtons.Add(cmdLS6, small_Button)
        smallButtons.Add(cmdLS7, small_Button)
        smallButtons.Add(cmdLS8, small_Button)
        smallButtons.Add(cmdLS9, small_Button)

        ' Three train buttons paired with return_Train. They line up by position with the three
        ' labStation and three labTrain labels below.
        trainButtons.Add(cmdTrain1, return_Train)
        trainButtons.Add(cmdTrain2, return_Train)
        trainButtons.Add(cmdTrain3, return_Train)

        ' Station labels 1 to 3, in the same order as the train buttons.
        trainStations.Add(labStation1)
        trainStations.Add(labStation2)
        trainStations.Add(labStation3)

        ' Time labels 1 to 3, completing the three train rows.
        trainTimes.Add(labTrain1)
        trainTimes.Add(labTrain2)
        trainTimes.Add(labTrain3)

        ' letterButtons2 mixes 30 letter and punctuation keys with ten digit keys, all under
        ' post_Letter. Because the paired value does not separate letters from digits, any
        ' difference between them has to come from the button itself.
        letterButtons2.Add(cmdPAA, post_Letter)
        letterButtons2.Add(cmdPAB, post_Letter)
        letterButtons2.Add(cmdPAC, post_Letter)
        letterButtons2.Add(cmdPAD, post_Letter)
        letterButtons2.Add(cmdPAE, post_Letter)
        letterButtons2.Add(cmdPAF, post_Letter)
        letterButtons2.Add(cmdPAG, post_Letter)
        letterButtons2.Add(cmdPAH, post_Letter)
        letterButtons2.Add(cmdPAI, post_Letter)
        letterButtons2.Add(cmdPAJ, post_Letter)
        letterButtons2.Add(cmdPAK, post_Letter)
        letterButtons2.Add(cmdPAL, post_Letter)
        letterButtons2.Add(cmdPAM, post_Letter)
        letterButtons2.Add(cmdPAN, post_Letter)
        letterButtons2.Add(cmdPAO, post_Letter)
        letterButtons2.Add(cmdPAP, post_Letter)
        letterButtons2.Add(cmdPAQ, post_Letter)
        letterButtons2.Add(cmdPAR, post_Letter)
        letterButtons2.Add(cmdPAS, post_Letter)
        letterButtons2.Add(cmdPAT, post_Letter)
        letterButtons2.Add(cmdPAU, post_Letter)
        letterButtons2.Add(cmdPAV, post_Letter)
        letterButtons2.Add(cmdPAW, post_Letter)
        letterButtons2.Add(cmdPAX, post_Letter)
        letterButtons2.Add(cmdPAY, post_Letter)
        letterButtons2.Add(cmdPAZ, post_Letter)
        letterButtons2.Add(cmdPAAmpersand, post_Letter)
        letterButtons2.Add(cmdPAComma, post_Letter)
        letterButtons2.Add(cmdPAFullStop, post_Letter)
        letterButtons2.Add(cmdPAQuote, post_Letter)

        ' Digits are added 1 to 9 then 0, after the letters, so this collection holds 40 entries
        ' and cmdPA1 is the 31st.
        letterButtons2.Add(cmdPA1, post_Letter)
        letterButtons2.Add(cmdPA2, post_Letter)
        letterButtons2.Add(cmdPA3, post_Letter)
        letterButtons2.Add(cmdPA4, post_Letter)
        letterButtons2.Add(cmdPA5, post_Letter)
        letterButtons2.Add(cmdPA6, post_Letter)
        letterButtons2.Add(cmdPA7, post_Letter)
        letterButtons2.Add(cmdPA8, post_Letter)
        letterButtons2.Add(cmdPA9, post_Letter)
        letterButtons2.Add(cmdPA0, post_Letter)

        ' Nine suburb letter buttons numbered 1 to 9, paired with suburb_Letter.
        suburbLetters.Add(cmdPASubLetter1, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter2, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter3, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter4, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter5, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter6, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter7, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter8, suburb_Letter)
        suburbLetters.Add(cmdPASubLetter9, suburb_Letter)

        ' Fourteen suburb buttons, numbered 0 to 13 with 0 first, paired with suburbCode_Letter.
        suburbButtons.Add(cmdPASuburb0, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb1, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb2, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb3, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb4, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb5, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb6, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb7, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb8, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb9, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb10, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb11, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb12, suburbCode_Letter)
        suburbButtons.Add(cmdPASuburb13, suburbCode_Letter)

        ' returnButtons2 is filled from seven groups of ten: this cmdTT group and six cmdOC groups
        ' from further down. Each group has its own paired value, so within this one collection it
        ' is the value, not the collection, that identifies the group. The collection holds 70
        ' entries once Load finishes.
        returnButtons2.Add(cmdTT1, tripType_Letter)
        returnButtons2.Add(cmdTT2, tripType_Letter)
        returnButtons2.Add(cmdTT3, tripType_Letter)
        returnButtons2.Add(cmdTT4, tripType_Letter)
        returnButtons2.Add(cmdTT5, tripType_Letter)
        returnButtons2.Add(cmdTT6, tripType_Letter)
        returnButtons2.Add(cmdTT7, tripType_Letter)
        returnButtons2.Add(cmdTT8, tripType_Letter)
        returnButtons2.Add(cmdTT9, tripType_Letter)
        returnButtons2.Add(cmdTT0, tripType_Letter)

        ' Six special buttons, matched by position with the six labSpecial labels below.
        specialButtons.Add(cmdSpecial1, postSaveType_Letter)
        specialButtons.Add(cmdSpecial2, postSaveType_Letter)
        specialButtons.Add(cmdSpecial3, postSaveType_Letter)
        specialButtons.Add(cmdSpecial4, postSaveType_Letter)
        specialButtons.Add(cmdSpecial5, postSaveType_Letter)
        specialButtons.Add(cmdSpecial6, postSaveType_Letter)

        ' Labels 1 to 6, in the same order as the special buttons.
        specialDates.Add(labSpecial1)
        specialDates.Add(labSpecial2)
        specialDates.Add(labSpecial3)
        specialDates.Add(labSpecial4)
        specialDates.Add(labSpecial5)
        specialDates.Add(labSpecial6)

        ' cmdPost buttons added 1 to 9 then 0, paired with postFlight_Number.
        postButtons.Add(cmdPost1, postFlight_Number)
        postButtons.Add(cmdPost2, postFlight_Number)
        postButtons.Add(cmdPost3, postFlight_Number)
        postButtons.Add(cmdPost4, postFlight_Number)
        postButtons.Add(cmdPost5, postFlight_Number)
        postButtons.Add(cmdPost6, postFlight_Number)
        postButtons.Add(cmdPost7, postFlight_Number)
        postButtons.Add(cmdPost8, postFlight_Number)
        postButtons.Add(cmdPost9, postFlight_Number)
        postButtons.Add(cmdPost0, postFlight_Number)

        ' Scan buttons use the same 1 to 9 then 0 order, paired with trip_Scan.
        scanButtons.Add(cmdScan1, trip_Scan)
        scanButtons.Add(cmdScan2, trip_Scan)
        scanButtons.Add(cmdScan3, trip_Scan)
        scanButtons.Add(cmdScan4, trip_Scan)
        scanButtons.Add(cmdScan5, trip_Scan)
        scanButtons.Add(cmdScan6, trip_Scan)
        scanButtons.Add(cmdScan7, trip_Scan)
        scanButtons.Add(cmdScan8, trip_Scan)
        scanButtons.Add(cmdScan9, trip_Scan)
        scanButtons.Add(cmdScan0, trip_Scan)

        ' Adding to returnButtons2 resumes after other collections. Its order is TT, OCTTR,
        ' OCRTTR, OCTT, OCSQR, OCAC, OCRQR, which makes cmdOCTTR1 the eleventh entry.
        returnButtons2.Add(cmdOCTTR1, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR2, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR3, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR4, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR5, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR6, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR7, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR8, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR9, OC_TTR_Letter)
        returnButtons2.Add(cmdOCTTR0, OC_TTR_Letter)

        ' cmdOCRTTR uses OC_Return_TTR_Letter, a different value from OC_TTR_Letter, so these two
        ' similar groups stay distinct inside the shared collection.
        returnButtons2.Add(cmdOCRTTR1, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR2, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR3, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR4, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR5, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR6, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR7, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR8, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR9, OC_Return_TTR_Letter)
        returnButtons2.Add(cmdOCRTTR0, OC_Return_TTR_Letter)

        ' The cmdOCTT group, entries 31 to 40 of returnButtons2, paired with OC_TT_Letter.
        returnButtons2.Add(cmdOCTT1, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT2, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT3, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT4, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT5, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT6, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT7, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT8, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT9, OC_TT_Letter)
        returnButtons2.Add(cmdOCTT0, OC_TT_Letter)

        ' The cmdOCSQR group, entries 41 to 50, paired with OC_SQR_Letter.
        returnButtons2.Add(cmdOCSQR1, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR2, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR3, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR4, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR5, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR6, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR7, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR8, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR9, OC_SQR_Letter)
        returnButtons2.Add(cmdOCSQR0, OC_SQR_Letter)

        ' The cmdOCAC buttons are paired with OCSuburbCode_Letter and fill entries 51 to 60.
        returnButtons2.Add(cmdOCAC1, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC2, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC3, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC4, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC5, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC6, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC7, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC8, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC9, OCSuburbCode_Letter)
        returnButtons2.Add(cmdOCAC0, OCSuburbCode_Letter)

        ' The cmdOCRQR group is the last to join returnButtons2, taking entries 61 to 70.
        returnButtons2.Add(cmdOCRQR1, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR2, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR3, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR4, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR5, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR6, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR7, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR8, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR9, OC_RQR_Letter)
        returnButtons2.Add(cmdOCRQR0, OC_RQR_Letter)

        ' Eight QR special buttons numbered 1 to 8, paired with qrSpecial_Letter.
        qrSpecialButtons.Add(cmdQRSpecial1, qrSpecial_Letter)
        qrSpecialButtons.Add(cmdQRSpecial2, qrSpecial_Letter)
        qrSpecialButtons.Add(cmdQRSpecial3, qrSpecial_Letter)
        qrSpecialButtons.Add(cmdQRSpecial4, qrSpecial_Letter)
        qrSpecialButtons.Add(cmdQRSpecial5, qrSpecial_Letter)
        qrSpecialButtons.Add(cmdQRSpecial6, qrSpecial_Letter)
        qrSpecialButtons.Add(cmdQRSpecial7, qrSpecial_Letter)
        qrSpecialButtons.Add(cmdQRSpecial8, qrSpecial_Letter)

        ' Both terminals start with the same value. They are set before restartSheet, so it runs
        ' with both fields already assigned rather than at their defaults.
        arrivalTerminal = "D"
        returnTerminal = "D"

        ' restartSheet is the last setup step, after every collection above is filled. Moving it
        ' earlier would let it see partly filled collections if it reads them.
        restartSheet()

        ' Zeroed after restartSheet, so whatever value the counter held, the reload countdown in
        ' Timer1_Tick begins from zero when the form first appears.
        tickSeconds = 0
    End Sub

    ''' <summary>
    ''' Counts timer ticks, not measured time, so the reload period is 300 times Timer1's interval.
    ''' For example, a 1000 ms interval gives 300 seconds, or five minutes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While panelStart is hidden, the counter is left as it is, not reset, so the count pauses
        ' and resumes. For example, 120 ticks before hiding plus 180 after showing again still
        ' reach 300.
        If panelStart.Visible Then
            tickSeconds = tickSeconds + 1
            ' Using >= rather than = means a counter already above 300 still triggers the reload
            ' instead of counting past the threshold forever.
            If tickSeconds >= 300 Then
                loadBookings()
                ' The reset happens only after loadBookings returns, so the next 300-tick period
                ' is counted from the end of the reload.
                tickSeconds = 0
            End If
        End If
    End Sub

End Class
