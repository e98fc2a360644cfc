' Holds the form-wide state of the GARNOZO1 window: counters, two DataSet/BindingSource pairs, HID
' feature report and device management objects, and lookup tables of product descriptions, images
' and web links. The tables come in two sets, a static set of 11 entries and a dynamic set of 16.
' In each set, index 0 is a placeholder and the higher indexes line up product by product across
' the description, image and link arrays. The constructor builds the designer controls, and
' Dispose releases the designer's component container before the base form.
Imports System.ComponentModel
Imports System.Math
Imports System.Runtime.Serialization.Formatters.Binary
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports System.IO.Stream
Imports System.Threading.Thread
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.COMException


Partial Public Class GARNOZO1
    Inherits System.Windows.Forms.Form

    Dim ChkMsg As Boolean = True
    Dim Num As Integer = 0
    Dim Num1 As Integer = 0
    Dim ds As New DataSet
    Dim bs As New BindingSource
    Dim Count As Integer = 0
    Dim ds1 As New DataSet
    Dim bs1 As New BindingSource
    Dim Count1 As Integer = 0

    ''' <summary>
    ''' One inbound and one outbound feature report instance are created with the form and held for
    ''' its lifetime.
    ''' </summary>
    Private myInFeatureReport As New Hid.InFeatureReport
    Private myOutFeatureReport As New Hid.OutFeatureReport

    ''' <summary>
    ''' ProdPicBox(15) declares 16 slots (indexes 0 to 15), the same length as the dynamic product
    ''' arrays. ProdPicBoxPos(10) declares 11, the length of the static arrays. Every slot holds
    ''' Nothing until it is assigned.
    ''' </summary>
    Private ProdPicBox(15) As Global.System.Windows.Forms.PictureBox
    Private ProdPicBoxPos(10) As PicBoxPosition
    ''' <summary>
    ''' These three counters start at zero whenever a form instance is created.
    ''' </summary>
    Dim ProdPicBoxChangeCnt As Integer = 0
    Dim ProdPicBoxDisplayCnt As Integer = 0
    Dim ProdPicBoxHidenCnt As Integer = 0
    ''' <summary>
    ''' Each description is a title line ending in " :" followed by one or two body lines, all
    ''' joined with vbCrLf.
    ''' </summary>
    Private ProdPropPRIM As String = "Refractive Index Meter (PRIM) :" & vbCrLf & "A light and portable instrument that instantly identifies diamonds, " & vbCrLf & "moissanites, and colored gemstones based on their Refractive Index."
    Private ProdPropPMuT3 As String = "Multi Tester III (PMuT III) :" & vbCrLf & "A pocket-sized instrument that instantly identifies diamonds " & vbCrLf & "and moissanites based on their thermal and electrical properties."
    Private ProdPropGARNOZO As String = "Gem Computer Gauge (GARNOZO) :" & vbCrLf & "A convenient digital gauge that measures actual gemstone dimensions " & vbCrLf & "and estimates gemstone weight and identity."
    Private ProdPropPCS50 As String = "Carat Scale - Legal for Trade (PCS-50LFT) :" & vbCrLf & "A certified 'Legal For Trade' portable carat scale " & vbCrLf & "that weighs gemstones up to 50.00ct."
    Private ProdPropPDMTAnC As String = "Diamond Mate-A (PDMT-A) & Diamond Mate-C (PDMT-C) :" & vbCrLf & "A pocket-sized instrument that instantly verifies the authenticity " & vbCrLf & "of diamonds based on their thermal properties."
    Private ProdPropPMT1n2 As String = "Moissanite Tester (PMT) & Moissanite Tester II (PMT II) :" & vbCrLf & "A pocket-sized instrument that instantly distinguishes " & vbCrLf & "moissanites from diamonds based on their electrical properties."
    Private ProdPropPDT As String = "Duo Tester (PDT) :" & vbCrLf & "The only gemological instrument in the industry that " & vbCrLf & "tests gemstones using both thermal and reflectivity testing."
    Private ProdPropPEGG As String = "Electronic Gemstone Gauge (PEGG) :" & vbCrLf & "A convenient digital gauge that measures gemstone dimensions."
    Private ProdPropPDF As String = "Diamond Fact (PDF) :" & vbCrLf & "An entry-level instrument that instantly distinguishes " & vbCrLf & "diamonds from its simulants based on their thermal properties."
    Private ProdPropPDG As String = "Dial Gauge (PDG) :" & vbCrLf & "An easy-to-use analog gauge for measuring gemstone dimensions."
    Private ProdPropPGT As String = "Gem Tester / Colored Stone Estimator (PGT/CSE) :" & vbCrLf & "A light and portable instrument that instantly identifies diamonds " & vbCrLf & "and most colored gemstones based on their thermal properties."
    Private ProdPropPRM As String = "Reflectivity Meter (PRM) :" & vbCrLf & "A light and portable instrument that instantly identifies diamonds, " & vbCrLf & "moissanites, and gemstones based on their optical properties."
    Private ProdPropPDMTA As String = "Diamond Mate Tester (PDMT-A) :" & vbCrLf & "A pocket-sized instrument that instantly verifies the authenticity " & vbCrLf & "of diamonds based on their thermal properties."
    Private ProdPropPDMTC As String = "Diamond Mate Tester (PDMT-C) :" & vbCrLf & "A pocket-sized instrument that instantly verifies the authenticity " & vbCrLf & "of diamonds based on their thermal properties." & vbCrLf & "*Operates on rechargeable batteries."
    Private ProdPropPMT As String = "Moissanite Tester (PMT) :" & " " & vbCrLf & "A pocket-sized instrument that instantly distinguishes " & vbCrLf & "moissanites from diamonds based on their electrical properties."
    Private ProdPropPMT2 As String = "Moissanite Tester II (PMT II) :" & " " & vbCrLf & "An entry-level pocket-sized instrument that instantly distinguishes " & vbCrLf & "moissanites from diamonds based on their electrical properties."
    Private ProdPropPCS100 As String = "Carat Scale (PCS 100) :" & vbCrLf & "An affordable portable carat scale that measures gemstones up to 100.00ct."

    ''' <summary>
    ''' In the static table, index 0 is a placeholder and indexes 1 to 10 are ten products. This
    ''' array, both static image arrays and ProdLinkAllStatic must keep the same order and length
    ''' (11) so that one index selects matching entries. Instance field initializers run in
    ''' declaration order, which is why these arrays come after the strings they reference. Moved
    ''' above those strings, they would capture Nothing.
    ''' </summary>
    Private ProdPropAllStatic() As String = {"No product", ProdPropPRIM, ProdPropPMuT3, ProdPropGARNOZO, ProdPropPCS50, ProdPropPDMTAnC, ProdPropPMT1n2, ProdPropPDT, ProdPropPEGG, ProdPropPDF, ProdPropPDG}
    ''' <summary>
    ''' Each My.Resources property is read once while the form is constructed, and the resulting
    ''' images are kept in the array.
    ''' </summary>
    Private ProdImage1AllStatic() As Image = {My.Resources.a1b3_bg, My.Resources.a1b3_1_PRIM, My.Resources.a1b3_2_PMUT3, My.Resources.a1b3_3_GARNOZO, My.Resources.a1b3_4_PCS, My.Resources.a1b3_5_PDMT, My.Resources.a1b3_6_PMT, My.Resources.a1b3_7_PDT, My.Resources.a1b3_8_PEGG, My.Resources.a1b3_9_PDF, My.Resources.a1b3_10_PDG}
    Private ProdImage2AllStatic() As Image = {My.Resources.a1b2_bg, My.Resources.a1b2_1_PRIM, My.Resources.a1b2_2_PMUT3, My.Resources.a1b2_3_GARNOZO, My.Resources.a1b2_4_PCS, My.Resources.a1b2_5_PDMT, My.Resources.a1b2_6_PMT, My.Resources.a1b2_7_PDT, My.Resources.a1b2_8_PEGG, My.Resources.a1b2_9_PDF, My.Resources.a1b2_10_PDG}

    ''' <summary>
    ''' The dynamic table has 16 entries: a placeholder at index 0 that reuses the static background
    ''' images, then 15 products. Unlike the static table, it lists PDMT-A and PDMT-C, and PMT and
    ''' PMT II, as separate entries. Its image and link arrays follow the same order.
    ''' </summary>
    Private ProdPropAllDynamic() As String = {"No product", ProdPropPDG, ProdPropPDF, ProdPropPGT, ProdPropPRM, ProdPropPEGG, ProdPropPDMTA, ProdPropPDMTC, ProdPropPDT, ProdPropPMT, ProdPropPMT2, ProdPropPCS100, ProdPropPCS50, ProdPropGARNOZO, ProdPropPMuT3, ProdPropPRIM}
    Private ProdImage1AllDynamic() As Image = {My.Resources.a1b3_bg, My.Resources.a2b3_1_PDG, My.Resources.a2b3_2_PDF, My.Resources.a2b3_3_PGT, My.Resources.a2b3_4_PRM, My.Resources.a2b3_5_PEGG, My.Resources.a2b3_6_PDMTA, My.Resources.a2b3_7_PDMTC, My.Resources.a2b3_8_PDT, My.Resources.a2b3_9_PMT, My.Resources.a2b3_10_PMT2, My.Resources.a2b3_11_PCS100, My.Resources.a2b3_12_PCS50, My.Resources.a2b3_13_GARNOZO, My.Resources.a2b3_14_PMUT3, My.Resources.a2b3_15_PRIM}
    Private ProdImage2AllDynamic() As Image = {My.Resources.a1b2_bg, My.Resources.a2b2_1_PDG, My.Resources.a2b2_2_PDF, My.Resources.a2b2_3_PGT, My.Resources.a2b2_4_PRM, My.Resources.a2b2_5_PEGG, My.Resources.a2b2_6_PDMTA, My.Resources.a2b2_7_PDMTC, My.Resources.a2b2_8_PDT, My.Resources.a2b2_9_PMT, My.Resources.a2b2_10_PMT2, My.Resources.a2b2_11_PCS100, My.Resources.a2b2_12_PCS50, My.Resources.a2b2_13_GARNOZO, My.Resources.a2b2_14_PMUT3, My.Resources.a2b2_15_PRIM}

    ''' <summary>
    ''' The main site link sits at index 0 of both link tables, pairing with the "No product"
    ''' placeholder.
    ''' </summary>
    Private LorvivikLink As String = "http://www.gemtools.example"
    Private ProdLinkPDMTA As String = "http://www.gemtools.example/PDMT-A.html"
    Private ProdLinkPDMTC As String = "http://www.gemtools.example/PDMT-C.html"
    Private ProdLinkPMT As String = "http://www.gemtools.example/PMT.html"
    Private ProdLinkPMT2 As String = "http://www.gemtools.example/PMT-II.html"
    Private ProdLinkPMuT3 As String = "http://www.gemtools.example/PMuT-III.html"
    Private ProdLinkPDF As String = "http://www.gemtools.example/PDF.html"
    Private ProdLinkPDT As String = "http://www.gemtools.example/PDT.html"
    Private ProdLinkPGT As String = "http://www.gemtools.example/PGT.html"
    Private ProdLinkPRM As String = "http://www.gemtools.example/PRM.html"
    Private ProdLinkPRIM As String = "http://www.gemtools.example/PRIM.html"
    Private ProdLinkPDG As String = "http://www.gemtools.example/PDG.html"
    Private ProdLinkPEGG As String = "http://www.gemtools.example/PEGG.html"
    Private ProdLinkGARNOZO As String = "http://www.gemtools.example/GARNOZO.html"
    Private ProdLinkPCS50 As String = "http://www.gemtools.example/PCS50LFT.html"
    Private ProdLinkPCS100 As String = "http://www.gemtools.example/PCS100.html"
    ''' <summary>
    ''' In the static link table, each combined entry carries a single product's link: index 5
    ''' (PDMT-A and PDMT-C) uses PDMT-A's link, and index 6 (PMT and PMT II) uses PMT II's.
    ''' </summary>
    Private ProdLinkAllStatic() As String = {LorvivikLink, ProdLinkPRIM, ProdLinkPMuT3, ProdLinkGARNOZO, ProdLinkPCS50, ProdLinkPDMTA, ProdLinkPMT2, ProdLinkPDT, ProdLinkPEGG, ProdLinkPDF, ProdLinkPDG}
    Private ProdLinkAllDynamic() As String = {LorvivikLink, ProdLinkPDG, ProdLinkPDF, ProdLinkPGT, ProdLinkPRM, ProdLinkPEGG, ProdLinkPDMTA, ProdLinkPDMTC, ProdLinkPDT, ProdLinkPMT, ProdLinkPMT2, ProdLinkPCS100, ProdLinkPCS50, ProdLinkGARNOZO, ProdLinkPMuT3, ProdLinkPRIM}
    ''' <summary>
    ''' The detection flag starts False, and its companion counter starts at zero.
    ''' </summary>
    Private MyGARNOZODetected As Boolean = False
    Private MyGARNOZODetectedFalseCnt As Integer = 0

    Private MyHID As New Hid
    Private ReceiveDataOffset As Double = 0
    Dim PreviousSigned As Byte = 0
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so StoneBuffer(240) holds 241 bytes (0 to 240) and
    ''' Stone(20) holds 21 entries.
    ''' </summary>
    Dim StoneBuffer(240) As Byte
    Dim Stone(20) As StoneProperty

    Dim SwError As Boolean = True
    Dim SwErrorPopup As Boolean = False

    ''' <summary>
    ''' Ticks is a Long, so taking it Mod Int32.MaxValue keeps the seed between 0 and 2147483646
    ''' before the conversion to Integer, and the CType cannot overflow. Two forms created within
    ''' the same tick get the same seed.
    ''' </summary>
    Dim objRandom As New System.Random(CType(System.DateTime.Now.Ticks Mod System.Int32.MaxValue, Integer))

    Dim MyDeviceManagement As New DeviceManagement
    Dim ColorEn As Color = Color.Red
    Dim ColorDe As Color = Color.White

    ''' <summary>
    ''' Field initializers run before this body, so the product tables already exist when
    ''' InitializeComponent creates the designer controls. Code that touches controls must run after
    ''' this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures MyBase.Dispose runs even if disposing the component container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing is True)
            ' and only when the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
