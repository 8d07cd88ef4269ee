''' <summary>
''' Holds one record as a flat set of public read-write properties of Integer, Single and String
''' type, marked Serializable so .NET serialization can write and read back the whole object.
''' CopyData overwrites an existing instance from another one, property by property. calc_nrej gives
''' read-only access to nrej. None of these properties checks its value, so nothing here enforces a
''' range or rejects a negative or out-of-order pair such as min_tds and max_tds. A new instance
''' starts with every numeric property at 0 and every String property at Nothing. Each
''' auto-property's backing field is named after the property, so renaming a property changes what
''' serialization writes and reads.
''' </summary>
<Serializable()> _
Public Class clsElements
    ''' <summary>
    ''' id has no setter logic and is copied by CopyData like any other property, so a copy ends up
    ''' with the same id as its source.
    ''' </summary>
    Public Property id As Integer
    Public Property code As String
    Public Property Family As Integer
    Public Property Original As Integer
    Public Property Current As Integer
    Public Property salt_trans As Integer
    Public Property Ename As String
    Public Property nprod As Integer
    ''' <summary>
    ''' nrej is a Single, unlike the Integer nprod above it, and calc_nrej returns it unchanged.
    ''' </summary>
    Public Property nrej As Single
    Public Property diam As Single
    Public Property length As Single
    ''' <summary>
    ''' area is an Integer while diam and length are Single, so a value held here has no fractional
    ''' part.
    ''' </summary>
    Public Property area As Integer
    Public Property mil As Integer
    Public Property fpres As Integer
    Public Property pnetn As Single
    Public Property fsal As Single
    Public Property prec As Single
    Public Property factor_1 As Single
    Public Property B_exponent As Integer
    Public Property leak As Single
    Public Property U_Upto25 As Single
    Public Property U_Above25 As Single
    Public Property tcff_u_25 As Single
    Public Property tcff_a_25 As Single
    Public Property bexp As Single
    Public Property water_type_app As String
    ''' <summary>
    ''' min_tds and max_tds are independent Singles; neither the setters nor CopyData check that the
    ''' first is not above the second.
    ''' </summary>
    Public Property min_tds As Single
    Public Property max_tds As Single
    Public Property permeate_min As Single
    Public Property permeate_max As Single
    Public Property Language As String
    Public Property borfacttemp As Single
    Public Property nf_tds As Integer
    Public Property level_access As Integer
    Public Property spb_min As Single
    Public Property spb_max As Single
    Public Property fp_max As Single
    Public Property temp_max As Single
    Public Property ph_min As Single
    Public Property ph_max As Single
    Public Property atc As Single
    Public Property ndp_limit As Single
    ''' <summary>
    ''' blank_7 is a Single, while blank_20 through blank_28 below are Strings; each is stored and
    ''' copied like any named property.
    ''' </summary>
    Public Property blank_7 As Single
    Public Property element_access As String
    Public Property pexp As Single
    Public Property dp_max As Single
    Public Property dpfactor1 As Single
    Public Property pcoef As Single
    Public Property dpfactor3 As Single
    Public Property correction As Single
    Public Property factor As Single
    Public Property ndp_corr As Single
    Public Property coeff1 As Single
    Public Property coeff2 As Single
    Public Property coeff3 As Single
    Public Property coeff4 As Single
    Public Property bw_coeff1 As Single
    Public Property bw_coeff2 As Single
    Public Property bw_coeff3 As Single
    Public Property Const1 As Single
    Public Property Const2 As Single
    Public Property Const3 As Single
    Public Property Const4 As Single
    Public Property Const5 As Single
    Public Property Const6 As Single
    Public Property SP_factor As Single
    Public Property Boron_factor As Single
    Public Property Silica_factor As Single
    Public Property NO3_factor As Single
    Public Property Ca_factor As Single
    Public Property Mg_factor As Single
    Public Property SO4_factor As Single
    Public Property Na_factor As Single
    Public Property temp_max_level_1_2 As Single
    Public Property divc_spfactor As Single
    ''' <summary>
    ''' blank_20 through blank_28 are nine String properties. Like every String here they start as
    ''' Nothing, not as an empty string, so code that reads them must allow for Nothing.
    ''' </summary>
    Public Property blank_20 As String
    Public Property blank_21 As String
    Public Property blank_22 As String
    Public Property blank_23 As String
    Public Property blank_24 As String
    Public Property blank_25 As String
    Public Property blank_26 As String
    Public Property blank_27 As String
    Public Property blank_28 As String
    Public Property description As String
    Public Property lang_in As String
    Public Property program_level As String
    Public Property common_elem_pass1 As Integer
    Public Property common_elem_pass2 As Integer
    Public Property cus_identifier As String
    Public Property oe_id As Integer
    Public Property c_db_ver As String
    Public Property elem_link As String

    ''' <summary>
    ''' Overwrites this record's properties with the values from src, one property at a time. Every
    ''' property is assigned, including elem_link.
    ''' Any new property has to be added to this list, or copies will silently keep their old
    ''' value for it. If src is Nothing, the first member read throws NullReferenceException. In
    ''' that case no property has been changed yet.
    ''' </summary>
    Public Sub CopyData(ByVal src As clsElements)
        ' With evaluates src once. If src is the same object as Me, every line assigns a property
        ' to itself and the record is left unchanged.
        With src
            ' Each line copies a value. Numbers are value types and String is immutable, so a
            ' later change to either object does not reach the other.
            Me.id = .id
            Me.code = .code
            Me.Family = .Family
            Me.Original = .Original
            Me.Current = .Current
            Me.salt_trans = .salt_trans
            Me.Ename = .Ename
            Me.nprod = .nprod
            Me.nrej = .nrej
            Me.diam = .diam
            Me.length = .length
            Me.area = .area
            Me.mil = .mil
            Me.fpres = .fpres
            Me.pnetn = .pnetn
            Me.fsal = .fsal
            Me.prec = .prec
            Me.factor_1 = .factor_1
            Me.B_exponent = .B_exponent
            Me.leak = .leak
            Me.U_Upto25 = .U_Upto25
            Me.U_Above25 = .U_Above25
            Me.tcff_u_25 = .tcff_u_25
            Me.tcff_a_25 = .tcff_a_25
            Me.bexp = .bexp
            Me.water_type_app = .water_type_app
            Me.min_tds = .min_tds
            Me.max_tds = .max_tds
            Me.permeate_min = .permeate_min
            Me.permeate_max = .permeate_max
            Me.Language = .Language
            Me.borfacttemp = .borfacttemp
            Me.nf_tds = .nf_tds
            Me.level_access = .level_access
            Me.spb_min = .spb_min
            Me.spb_max = .spb_max
            Me.fp_max = .fp_max
            Me.temp_max = .temp_max
            Me.ph_min = .ph_min
            Me.ph_max = .ph_max
            Me.atc = .atc
            Me.ndp_limit = .ndp_limit
            Me.blank_7 = .blank_7
            Me.element_access = .element_access
            Me.pexp = .pexp
            Me.dp_max = .dp_max
            Me.dpfactor1 = .dpfactor1
            Me.pcoef = .pcoef
            Me.dpfactor3 = .dpfactor3
            Me.correction = .correction
            Me.factor = .factor
            Me.ndp_corr = .ndp_corr
            Me.coeff1 = .coeff1
            Me.coeff2 = .coeff2
            Me.coeff3 = .coeff3
            Me.coeff4 = .coeff4
            Me.bw_coeff1 = .bw_coeff1
            Me.bw_coeff2 = .bw_coeff2
            Me.bw_coeff3 = .bw_coeff3
            Me.Const1 = .Const1
            Me.Const2 = .Const2
            Me.Const3 = .Const3
            Me.Const4 = .Const4
            Me.Const5 = .Const5
            Me.Const6 = .Const6
            Me.SP_factor = .SP_factor
            Me.Boron_factor = .Boron_factor
            Me.Silica_factor = .Silica_factor
            Me.NO3_factor = .NO3_factor
            Me.Ca_factor = .Ca_factor
            Me.Mg_factor = .Mg_factor
            Me.SO4_factor = .SO4_factor
            Me.Na_factor = .Na_factor
            Me.temp_max_level_1_2 = .temp_max_level_1_2
            Me.divc_spfactor = .divc_spfactor
            ' The blank_ properties are copied here too, so a copy never keeps an old blank_ value
            ' from the target.
            Me.blank_20 = .blank_20
            Me.blank_21 = .blank_21
            Me.blank_22 = .blank_22
            Me.blank_23 = .blank_23
            Me.blank_24 = .blank_24
            Me.blank_25 = .blank_25
            Me.blank_26 = .blank_26
            Me.blank_27 = .blank_27
            Me.blank_28 = .blank_28
            Me.description = .description
            Me.lang_in = .lang_in
            Me.program_level = .program_level
            Me.common_elem_pass1 = .common_elem_pass1
            Me.common_elem_pass2 = .common_elem_pass2
            Me.cus_identifier = .cus_identifier
            Me.oe_id = .oe_id
            Me.c_db_ver = .c_db_ver
            Me.elem_link = .elem_link
        End With
    End Sub

    ''' <summary>
    ''' calc_nrej has no backing field of its own, so it always reflects the current nrej, including
    ''' right after CopyData. Serialization stores only nrej, and calc_nrej cannot be set on its
    ''' own.
    ''' </summary>
    Public ReadOnly Property calc_nrej() As Single
        Get
            ' nrej is returned with no calculation applied. For example, if nrej is 99.5 this
            ' returns 99.5, and on a new instance it returns 0.
            Return nrej
        End Get
    End Property

End Class
