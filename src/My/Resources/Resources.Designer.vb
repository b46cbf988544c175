Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BZFTrainer2010.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Antwort() As String
            Get
                Return ResourceManager.GetString("Antwort", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bodenstelle() As String
            Get
                Return ResourceManager.GetString("Bodenstelle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_0() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_5() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_6() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_7() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_8() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_9() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_a() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_a", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_abeam() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_abeam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_alt() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_alt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_and() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_and", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ap() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ap", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_auto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_auto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_aw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_aw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ayr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ayr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_b() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_b", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ba() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_bd() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_bd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_bl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_bl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_c() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_c", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_c182() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_c182", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_caut() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_caut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_cfto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_cfto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_circ() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_circ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_cl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_cl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_cont() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_cont", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_crw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_crw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ctgköbo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ctgköbo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ctl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ctl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ctr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ctr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_cttköbo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_cttköbo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_d() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_d", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_dc9() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_dc9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_de() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_de", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_dec() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_dec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_deg() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_deg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_dw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_dw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_e() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_e", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ectr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ectr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_eid() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_eid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_excrrw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_excrrw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ext() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ext", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_f() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_f", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_fin() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_fin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_fis() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_fis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_fl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_fl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_fly() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_fly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_foll() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_foll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_for() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_for", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_fsa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_fsa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ft() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ft", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_g() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_g", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_gat() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_gat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_h() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_h", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_hea() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_hea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_hp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_hp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_hpat() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_hpat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_hpos() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_hpos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_hso() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_hso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_hsp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_hsp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_hundert() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_hundert", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_i() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_i", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_is() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_is", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_j() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_j", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_join() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_join", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_joincirc() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_joincirc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_k() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_k", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_köbogr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_köbogr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_köbotw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_köbotw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_kts() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_kts", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_l() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_l", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_lctr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_lctr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_lctrsv() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_lctrsv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_le() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_le", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_lfa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_lfa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_lingctr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_lingctr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_lu() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_lu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_m() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_m", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_m360() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_m360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mbtr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mbtr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mcir() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mcir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mda() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mil() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mil", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mla() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mr360() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mr360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mrcir() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mrcir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_msa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_msa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mt() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_mtfköboatis() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_mtfköboatis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_n() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_n", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_nr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_nr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_o() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_o", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_off() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_off", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_on() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_on", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_over() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_over", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_p() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_pa28() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_pa28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_pos() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_pos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_q() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_q", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_qnh() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_qnh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_r() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_r", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_raib() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_raib", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rail() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ree", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ren() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ren", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rer() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_ri() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_ri", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rpas() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rpas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rpvac() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rpvac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rrfd() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rrfd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_rw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_rw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_s() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_short() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_short", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_squawk() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_squawk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_t() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_t", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_tausend() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_tausend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_tax() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_tax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_taxeofrw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_taxeofrw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_tl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_tl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_tr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_tr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_traf() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_traf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_tv() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_tv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_u() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_u", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_unt() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_unt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_Untitled__2_() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_Untitled__2_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_v() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_v", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_vac() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_vac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_via() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_via", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_von() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_von", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_vont() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_vont", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_w() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_w", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_waib() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_waib", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_wake() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_wake", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_wind() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_wind", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_x() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_x", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_y() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_y", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property de_z() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("de_z", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_0() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_5() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_6() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_7() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_8() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_9() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_a() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_a", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_abeam() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_abeam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_alt() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_alt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_and() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_and", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ap() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ap", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_auto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_auto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_aw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_aw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ayr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ayr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_b() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_b", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ba() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_bd() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_bd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_bl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_bl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_c() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_c", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_c182() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_c182", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_caut() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_caut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_cfto() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_cfto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_cl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_cl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_cont() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_cont", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_crw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_crw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ctgköbo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ctgköbo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ctl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ctl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ctr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ctr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_cttköbo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_cttköbo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_d() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_d", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_dc9() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_dc9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_de() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_de", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_dec() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_dec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_deg() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_deg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_dw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_dw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_e() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_e", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ectr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ectr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_eid() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_eid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_excrrw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_excrrw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ext() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ext", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_f() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_f", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_fin() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_fin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_fis() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_fis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_fl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_fl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_fly() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_fly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_foll() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_foll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_followme() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_followme", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_for() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_for", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_from() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_from", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_fsa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_fsa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ft() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ft", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_g() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_g", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_gat() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_gat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_h() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_h", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hea() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hingso() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hingso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hpat() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hpat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hpos() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hpos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hso() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hsp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hsp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_hundert() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_hundert", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_i() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_i", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_is() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_is", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_j() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_j", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_join() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_join", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_k() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_k", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_köbogr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_köbogr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_köbotw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_köbotw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_kts() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_kts", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_l() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_l", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_lctr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_lctr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_lctrsv() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_lctrsv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_le() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_le", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_lfa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_lfa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_lingctr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_lingctr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_lu() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_lu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_m() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_m", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_m360() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_m360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mbtr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mbtr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mcir() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mcir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mda() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mil() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mil", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mla() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mlo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mr360() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mr360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mrcir() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mrcir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_msa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_msa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mt() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_mtfköboatis() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_mtfköboatis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_n() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_n", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_nr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_nr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_o() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_o", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_off() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_off", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_on() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_on", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_over() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_over", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_p() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_pa28() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_pa28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_pos() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_pos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_q() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_q", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_qnh() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_qnh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_r() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_r", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_raib() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_raib", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rail() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ree", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ren() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ren", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rer() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_ri() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_ri", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rpas() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rpas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rpvac() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rpvac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rrfd() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rrfd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_rw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_rw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_s() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_short() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_short", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_squaking() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_squaking", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_squawk() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_squawk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_t() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_t", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_tausend() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_tausend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_tax() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_tax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_taxeofrw() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_taxeofrw", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_tl() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_tl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_tr() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_tr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_traf() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_traf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_trcir() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_trcir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_tv() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_tv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_u() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_u", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_unt() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_unt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_v() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_v", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_vac() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_vac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_via() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_via", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_w() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_w", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_waib() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_waib", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_wake() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_wake", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_wind() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_wind", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_x() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_x", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_y() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_y", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en_z() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("en_z", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KBRunwaysLandung() As String
            Get
                Return ResourceManager.GetString("KBRunwaysLandung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KBRunwaysStart() As String
            Get
                Return ResourceManager.GetString("KBRunwaysStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Runways() As String
            Get
                Return ResourceManager.GetString("Runways", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zufall() As String
            Get
                Return ResourceManager.GetString("Zufall", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
