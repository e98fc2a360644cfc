' Holds the per-instance state of the GARNOZO_New form: counters, DataSet and BindingSource pairs,
' device objects, byte buffers, and lookup tables that match each product slot to a description,
' two images and a web address. There are two table sets. The static set has 11 entries and the
' dynamic set has 16. In both, index 0 is a placeholder (the "No product" text, the background
' images and the base link), and indexes 1 onward follow one product order shared by that set's
' arrays. Field initializers build all of these tables in declaration order before the constructor
' body runs InitializeComponent. Dispose then releases the designer components and finally the
' base form.
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports Microsoft.Office.Interop
Imports System.Drawing.Color

Partial Public Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    '=============== General Global Variables ============

    Dim ChkMsg As Boolean = True 'set boolean var to true

    Dim Num As Integer = 0
    Dim Num1 As Integer = 0
    ''' <summary>
    ''' Two independent DataSet and BindingSource pairs, each with its own counter. Every one starts
    ''' empty or at zero when the form is created.
    ''' </summary>
    Dim ds As New DataSet
    Dim bs As New BindingSource
    Dim Count As Integer = 0
    Dim ds1 As New DataSet
    Dim bs1 As New BindingSource
    Dim Count1 As Integer = 0
    'For HID
    Dim myInFeatureReport As New Hid.InFeatureReport

    Dim myOutFeatureReport As New Hid.OutFeatureReport
    ''' <summary>
    ''' Read once, when the form instance is created, from the current UI culture's currency format.
    ''' A culture change after construction is not picked up here.
    ''' </summary>
    Dim decimalSeparator As String = System.Globalization.CultureInfo.CurrentUICulture.NumberFormat.CurrencyDecimalSeparator

    Dim ButtonClickState As Integer = 0 'To check which button is clicked, 0 = nothing is clicked, 1 = StartNow is clicked, 2 = Contact us is clicked, 3 = View more is clicked

    ''' <summary>
    ''' VB array bounds are inclusive, so ProdPicBox(15) has 16 slots (0 to 15), the same count as
    ''' the dynamic tables. ProdPicBoxPos(10) has 11, the same count as the static tables.
    ''' </summary>
    Dim ProdPicBox(15) As PictureBox 'To store all natural picboxes
    Dim ProdPicBoxPos(10) As PicBoxPosition 'To store picbox position

    Dim ProdPicBoxChangeCnt As Integer = 0 'To count total no. product in AlltypeOfProducts(1 - 15)
    Dim ProdPicBoxDisplayCnt As Integer = 0 'To count total no. of display pic box
    Dim ProdPicBoxHidenCnt As Integer = 0 'To count total no. of hidden pic box

    ''' <summary>
    ''' Each description joins its lines with vbNewLine, so it displays as two or three lines. These
    ''' strings must stay declared above the arrays that list them, because VB runs field
    ''' initializers in order and a later declaration would still be Nothing when the array is
    ''' built.
    ''' </summary>
    Dim ProdPropPRIM As String = "Refractive Index Meter (PRIM) :" & vbNewLine & _
                                    "A light and portable instrument that instantly identifies diamonds, " & vbNewLine & _
                                    "moissanites, and colored gemstones based on their Refractive Index."

    Dim ProdPropPMuT3 As String = "Multi Tester III (PMuT III) :" & vbNewLine & _
                                    "A pocket-sized instrument that instantly identifies diamonds " & vbNewLine & _
                                    "and moissanites based on their thermal and electrical properties."

    Dim ProdPropGARNOZO As String = "Gem Computer Gauge (GARNOZO) :" & vbNewLine & _
                                    "A convenient digital gauge that measures actual gemstone dimensions " & vbNewLine & _
                                    "and estimates gemstone weight and identity."

    Dim ProdPropPCS50 As String = "Carat Scale - Legal for Trade (PCS-50LFT) :" & vbNewLine & _
                                    "A certified 'Legal For Trade' portable carat scale " & vbNewLine & _
                                    "that weighs gemstones up to 50.00ct."

    Dim ProdPropPDMTAnC As String = "Diamond Mate-A (PDMT-A) & Diamond Mate-C (PDMT-C) :" & vbNewLine & _
                                    "A pocket-sized instrument that instantly verifies the authenticity " & vbNewLine & _
                                    "of diamonds based on their thermal properties."

    Dim ProdPropPMT1n2 As String = "Moissanite Tester (PMT) & Moissanite Tester II (PMT II) :" & vbNewLine & _
                                    "A pocket-sized instrument that instantly distinguishes " & vbNewLine & _
                                    "moissanites from diamonds based on their electrical properties."

    Dim ProdPropPDT As String = "Duo Tester (PDT) :" & vbNewLine & _
                                    "The only gemological instrument in the industry that " & vbNewLine & _
                                    "tests gemstones using both thermal and reflectivity testing."

    Dim ProdPropPEGG As String = "Electronic Gemstone Gauge (PEGG) :" & vbNewLine & _
                                    "A convenient digital gauge that measures gemstone dimensions."

    Dim ProdPropPDF As String = "Diamond Fact (PDF) :" & vbNewLine & _
                                    "An entry-level instrument that instantly distinguishes " & vbNewLine & _
                                    "diamonds from its simulants based on their thermal properties."

    Dim ProdPropPDG As String = "Dial Gauge (PDG) :" & vbNewLine & _
                                    "An easy-to-use analog gauge for measuring gemstone dimensions."

    Dim ProdPropPGT As String = "Gem Tester / Colored Stone Estimator (PGT/CSE) :" & vbNewLine & _
                                    "A light and portable instrument that instantly identifies diamonds " & vbNewLine & _
                                    "and most colored gemstones based on their thermal properties."

    Dim ProdPropPRM As String = "Reflectivity Meter (PRM) :" & vbNewLine & _
                                    "A light and portable instrument that instantly identifies diamonds, " & vbNewLine & _
                                    "moissanites, and gemstones based on their optical properties."


    Dim ProdPropPDMTA As String = "Diamond Mate Tester (PDMT-A) :" & vbNewLine & _
                                    "A pocket-sized instrument that instantly verifies the authenticity " & vbNewLine & _
                                    "of diamonds based on their thermal properties."

    ''' <summary>
    ''' Unlike the other descriptions, this one adds a fourth line.
    ''' </summary>
    Dim ProdPropPDMTC As String = "Diamond Mate Tester (PDMT-C) :" & vbNewLine & _
                                    "A pocket-sized instrument that instantly verifies the authenticity " & vbNewLine & _
                                    "of diamonds based on their thermal properties." & vbNewLine & _
                                    "*Operates on rechargeable batteries."

    Dim ProdPropPMT As String = "Moissanite Tester (PMT) : " & vbNewLine & _
                                    "A pocket-sized instrument that instantly distinguishes " & vbNewLine & _
                                    "moissanites from diamonds based on their electrical properties."

    Dim ProdPropPMT2 As String = "Moissanite Tester II (PMT II) : " & vbNewLine & _
                                    "An entry-level pocket-sized instrument that instantly distinguishes " & vbNewLine & _
                                    "moissanites from diamonds based on their electrical properties."

    Dim ProdPropPCS100 As String = "Carat Scale (PCS 100) :" & vbNewLine & _
                                    "An affordable portable carat scale that measures gemstones up to 100.00ct."

    'No product sequencee

    Dim ProdPropAllStatic() As String = {"No product", ProdPropPRIM, ProdPropPMuT3, ProdPropGARNOZO, ProdPropPCS50, _
                                            ProdPropPDMTAnC, ProdPropPMT1n2, ProdPropPDT, ProdPropPEGG, _
                                            ProdPropPDF, ProdPropPDG}

    ''' <summary>
    ''' The static arrays are parallel by index. For example, index 3 gives ProdPropGARNOZO,
    ''' a1b3_3_GARNOZO, a1b2_3_GARNOZO and ProdLinkGARNOZO. Reordering or inserting an entry in one
    ''' array needs the same change in ProdPropAllStatic, both image arrays and ProdLinkAllStatic.
    ''' </summary>
    Dim ProdImage1AllStatic() As Image = {My.Resources.a1b3_bg, My.Resources.a1b3_1_PRIM, My.Resources.a1b3_2_PMUT3, My.Resources.a1b3_3_GARNOZO, My.Resources.a1b3_4_PCS, _
                                            My.Resources.a1b3_5_PDMT, My.Resources.a1b3_6_PMT, My.Resources.a1b3_7_PDT, My.Resources.a1b3_8_PEGG, _
                                            My.Resources.a1b3_9_PDF, My.Resources.a1b3_10_PDG}

    Dim ProdImage2AllStatic() As Image = {My.Resources.a1b2_bg, My.Resources.a1b2_1_PRIM, My.Resources.a1b2_2_PMUT3, My.Resources.a1b2_3_GARNOZO, My.Resources.a1b2_4_PCS, _
                                            My.Resources.a1b2_5_PDMT, My.Resources.a1b2_6_PMT, My.Resources.a1b2_7_PDT, My.Resources.a1b2_8_PEGG, _
                                            My.Resources.a1b2_9_PDF, My.Resources.a1b2_10_PDG}

    ''' <summary>
    ''' The dynamic set uses a different product order from the static set. For example, index 1 is
    ''' PDG here but PRIM in the static set, and index 15 is PRIM. It also adds entries the static
    ''' set lacks (PGT, PRM, PCS100) and gives PDMT-A, PDMT-C, PMT and PMT II their own slots
    ''' instead of combined ones.
    ''' </summary>
    Dim ProdPropAllDynamic() As String = {"No product", ProdPropPDG, ProdPropPDF, ProdPropPGT, ProdPropPRM, _
                                            ProdPropPEGG, ProdPropPDMTA, ProdPropPDMTC, ProdPropPDT, ProdPropPMT, _
                                            ProdPropPMT2, ProdPropPCS100, ProdPropPCS50, ProdPropGARNOZO, ProdPropPMuT3, _
                                            ProdPropPRIM}

    ''' <summary>
    ''' Slot 0 reuses the same a1b3_bg and a1b2_bg backgrounds as the static image arrays. Only
    ''' slots 1 to 15 come from the a2b3 and a2b2 resource sets, numbered to match their index.
    ''' </summary>
    Dim ProdImage1AllDynamic() As Image = {My.Resources.a1b3_bg, My.Resources.a2b3_1_PDG, My.Resources.a2b3_2_PDF, _
                                           My.Resources.a2b3_3_PGT, My.Resources.a2b3_4_PRM, My.Resources.a2b3_5_PEGG, _
                                           My.Resources.a2b3_6_PDMTA, My.Resources.a2b3_7_PDMTC, My.Resources.a2b3_8_PDT, _
                                           My.Resources.a2b3_9_PMT, My.Resources.a2b3_10_PMT2, My.Resources.a2b3_11_PCS100, _
                                           My.Resources.a2b3_12_PCS50, My.Resources.a2b3_13_GARNOZO, My.Resources.a2b3_14_PMUT3, _
                                           My.Resources.a2b3_15_PRIM}

    Dim ProdImage2AllDynamic() As Image = {My.Resources.a1b2_bg, My.Resources.a2b2_1_PDG, My.Resources.a2b2_2_PDF, _
                                           My.Resources.a2b2_3_PGT, My.Resources.a2b2_4_PRM, My.Resources.a2b2_5_PEGG, _
                                           My.Resources.a2b2_6_PDMTA, My.Resources.a2b2_7_PDMTC, My.Resources.a2b2_8_PDT, _
                                           My.Resources.a2b2_9_PMT, My.Resources.a2b2_10_PMT2, My.Resources.a2b2_11_PCS100, _
                                           My.Resources.a2b2_12_PCS50, My.Resources.a2b2_13_GARNOZO, My.Resources.a2b2_14_PMUT3, _
                                           My.Resources.a2b2_15_PRIM}


    ''' <summary>
    ''' Declared Friend, so other code in the same assembly can read it. It also fills index 0 of
    ''' both link arrays, and its initializer runs before those arrays are built.
    ''' </summary>
    Friend LorvivikLink As String = "http://www.gem-instruments.example"
    Dim ProdLinkPDMTA As String = "http://www.gem-instruments.example/PDMT-A.html"
    Dim ProdLinkPDMTC As String = "http://www.gem-instruments.example/PDMT-C.html"
    Dim ProdLinkPMT As String = "http://www.gem-instruments.example/PMT.html"
    Dim ProdLinkPMT2 As String = "http://www.gem-instruments.example/PMT-II.html"
    Dim ProdLinkPMuT3 As String = "http://www.gem-instruments.example/PMuT-III.html"
    Dim ProdLinkPDF As String = "http://www.gem-instruments.example/PDF.html"
    Dim ProdLinkPDT As String = "http://www.gem-instruments.example/PDT.html"
    Dim ProdLinkPGT As String = "http://www.gem-instruments.example/PGT.html"
    Dim ProdLinkPRM As String = "http://www.gem-instruments.example/PRM.html"
    Dim ProdLinkPRIM As String = "http://www.gem-instruments.example/PRIM.html"
    Dim ProdLinkPDG As String = "http://www.gem-instruments.example/PDG.html"
    Dim ProdLinkPEGG As String = "http://www.gem-instruments.example/PEGG.html"
    Dim ProdLinkGARNOZO As String = "http://www.gem-instruments.example/GARNOZO.html"
    Dim ProdLinkPCS50 As String = "http://www.gem-instruments.example/PCS50LFT.html"
    Dim ProdLinkPCS100 As String = "http://www.gem-instruments.example/PCS100.html"

    ''' <summary>
    ''' Static slots 5 and 6 hold combined descriptions (PDMT-A with PDMT-C, and PMT with PMT II).
    ''' Each of these slots links to a single page: ProdLinkPDMTA for slot 5 and ProdLinkPMT2 for
    ''' slot 6.
    ''' </summary>
    Dim ProdLinkAllStatic() As String = {LorvivikLink, ProdLinkPRIM, ProdLinkPMuT3, ProdLinkGARNOZO, ProdLinkPCS50, _
                                         ProdLinkPDMTA, ProdLinkPMT2, ProdLinkPDT, ProdLinkPEGG, _
                                         ProdLinkPDF, ProdLinkPDG}

    Dim ProdLinkAllDynamic() As String = {LorvivikLink, ProdLinkPDG, ProdLinkPDF, ProdLinkPGT, ProdLinkPRM, _
                                          ProdLinkPEGG, ProdLinkPDMTA, ProdLinkPDMTC, ProdLinkPDT, ProdLinkPMT, _
                                          ProdLinkPMT2, ProdLinkPCS100, ProdLinkPCS50, ProdLinkGARNOZO, ProdLinkPMuT3, _
                                          ProdLinkPRIM}

    ''' <summary>
    ''' The detection flag starts False and its companion counter starts at zero for each new form
    ''' instance.
    ''' </summary>
    Dim MyGARNOZODetected As Boolean = False
    Dim MyGARNOZODetectedFalseCnt As Integer = 0
    Dim MyHID As New Hid
    Dim ReceiveDataOffset As Double = 0.0
    Dim PreviousSigned As Byte = 0
    ''' <summary>
    ''' Inclusive bounds again: StoneBuffer has 241 bytes (0 to 240) and Stone has 21 elements (0 to
    ''' 20).
    ''' </summary>
    Dim StoneBuffer(240) As Byte
    Dim Stone(20) As StoneProperty '**20 to be increase if dimension increase
    ''' <summary>
    ''' SwError starts True while SwErrorPopup starts False, so the two flags begin in opposite
    ''' states.
    ''' </summary>
    Dim SwError As Boolean = True
    Dim SwErrorPopup As Boolean = False
    ''' <summary>
    ''' DateTime.Ticks is a Long. Taking it Mod Integer.MaxValue gives a value from 0 to
    ''' Integer.MaxValue - 1, so the CType to Integer cannot overflow. For example, a tick count of
    ''' 2,147,483,650 becomes 3. The seed changes with the clock on each construction.
    ''' </summary>
    Dim objRandom As New System.Random(CType(System.DateTime.Now.Ticks Mod Integer.MaxValue, Integer))
    Dim MyDeviceManagement As New DeviceManagement
    ''' <summary>
    ''' Two fixed colors chosen at construction, red and white.
    ''' </summary>
    Dim ColorEn As Color = Color.Red
    Dim ColorDe As Color = Color.White

    ''' <summary>
    ''' VB has already run every field initializer above by the time this body executes.
    ''' InitializeComponent therefore sees fully built tables and device objects.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is still disposed even if releasing the components
        ' throws.
        Try
            ' components stays Nothing when the designer added no disposable components. When
            ' disposing is False the call comes from finalization, so managed components are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
