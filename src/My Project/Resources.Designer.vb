Namespace My.Resources

    ''' <summary>
    '''   The program's images, read from My Project/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property GE_cushion_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_cushion_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_heart_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_heart_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_marquise_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_marquise_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_oval_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_oval_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_ovta_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_ovta_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_pear_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_pear_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_round_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_round_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_square_emarald_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_square_emarald_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GE_square_princess_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GE_square_princess_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_01", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _02() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_02", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_03", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _04() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_04", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _05() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_05", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_10_PDG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_10_PDG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_1_PRIM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_1_PRIM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_2_PMUT3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_2_PMUT3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_3_GARNOZO() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_3_GARNOZO", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_4_PCS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_4_PCS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_5_PDMT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_5_PDMT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_6_PMT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_6_PMT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_7_PDT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_7_PDT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_8_PEGG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_8_PEGG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_9_PDF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_9_PDF", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b2_bg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b2_bg", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_10_PDG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_10_PDG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_1_PRIM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_1_PRIM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_2_PMUT3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_2_PMUT3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_3_GARNOZO() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_3_GARNOZO", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_4_PCS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_4_PCS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_5_PDMT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_5_PDMT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_6_PMT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_6_PMT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_7_PDT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_7_PDT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_8_PEGG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_8_PEGG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_9_PDF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_9_PDF", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a1b3_bg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a1b3_bg", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_10_PMT2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_10_PMT2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_11_PCS100() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_11_PCS100", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_12_PCS50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_12_PCS50", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_13_GARNOZO() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_13_GARNOZO", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_14_PMUT3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_14_PMUT3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_15_PRIM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_15_PRIM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_1_PDG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_1_PDG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_2_PDF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_2_PDF", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_3_PGT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_3_PGT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_4_PRM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_4_PRM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_5_PEGG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_5_PEGG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_6_PDMTA() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_6_PDMTA", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_7_PDMTC() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_7_PDMTC", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_8_PDT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_8_PDT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b2_9_PMT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b2_9_PMT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_10_PMT2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_10_PMT2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_11_PCS100() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_11_PCS100", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_12_PCS50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_12_PCS50", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_13_GARNOZO() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_13_GARNOZO", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_14_PMUT3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_14_PMUT3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_15_PRIM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_15_PRIM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_1_PDG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_1_PDG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_2_PDF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_2_PDF", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_3_PGT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_3_PGT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_4_PRM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_4_PRM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_5_PEGG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_5_PEGG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_6_PDMTA() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_6_PDMTA", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_7_PDMTC() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_7_PDMTC", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_8_PDT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_8_PDT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a2b3_9_PMT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a2b3_9_PMT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property active() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("active", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cushion_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cushion_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("heart_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property inactive() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("inactive", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property marquise_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("marquise_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oval_cabochon_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("oval_cabochon_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ovla_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ovla_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pear_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pear_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property round_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("round_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property square_emerald_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("square_emerald_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property square_princess_shape__blue_gray_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("square_princess_shape__blue_gray_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
