Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        'Mono writes a setting left on its default (or never read) as an empty value, which a String
        'reads back as "": each value set to itself is written as it is.
        Public Overrides Sub Save()
            For Each v As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                v.PropertyValue = v.PropertyValue
            Next
            MyBase.Save()
        End Sub
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FM_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("FM_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FM_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Bar")>  _
        Public Property GRA_Tipo() As String
            Get
                Return CType(Me("GRA_Tipo"),String)
            End Get
            Set
                Me("GRA_Tipo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("None")>  _
        Public Property GRA_Explode() As String
            Get
                Return CType(Me("GRA_Explode"),String)
            End Get
            Set
                Me("GRA_Explode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property GRA_Sort() As Boolean
            Get
                Return CType(Me("GRA_Sort"),Boolean)
            End Get
            Set
                Me("GRA_Sort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property GRA_Argomento() As String
            Get
                Return CType(Me("GRA_Argomento"),String)
            End Get
            Set
                Me("GRA_Argomento") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property GRA_Percento() As Boolean
            Get
                Return CType(Me("GRA_Percento"),Boolean)
            End Get
            Set
                Me("GRA_Percento") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property GRA_Label() As String
            Get
                Return CType(Me("GRA_Label"),String)
            End Get
            Set
                Me("GRA_Label") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UltimoFileUsato() As String
            Get
                Return CType(Me("UltimoFileUsato"),String)
            End Get
            Set
                Me("UltimoFileUsato") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FM_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FM_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FM_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1200, 1000")>  _
        Public Property FM_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("FM_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FM_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Left")>  _
        Public Property SelectedItemsDock() As Global.DevExpress.XtraBars.Docking.DockingStyle
            Get
                Return CType(Me("SelectedItemsDock"),Global.DevExpress.XtraBars.Docking.DockingStyle)
            End Get
            Set
                Me("SelectedItemsDock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Visible")>  _
        Public Property SelectedItemsVisibility() As Global.DevExpress.XtraBars.Docking.DockVisibility
            Get
                Return CType(Me("SelectedItemsVisibility"),Global.DevExpress.XtraBars.Docking.DockVisibility)
            End Get
            Set
                Me("SelectedItemsVisibility") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("150, 150")>  _
        Public Property SelectedItemsSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("SelectedItemsSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("SelectedItemsSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SeriePresenzeDIP() As Boolean
            Get
                Return CType(Me("SeriePresenzeDIP"),Boolean)
            End Get
            Set
                Me("SeriePresenzeDIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SerieAssenzeDIP() As Boolean
            Get
                Return CType(Me("SerieAssenzeDIP"),Boolean)
            End Get
            Set
                Me("SerieAssenzeDIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SerieSpeseDIP() As Boolean
            Get
                Return CType(Me("SerieSpeseDIP"),Boolean)
            End Get
            Set
                Me("SerieSpeseDIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SeriePresenzeCEN() As Boolean
            Get
                Return CType(Me("SeriePresenzeCEN"),Boolean)
            End Get
            Set
                Me("SeriePresenzeCEN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SerieFornitureCEN() As Boolean
            Get
                Return CType(Me("SerieFornitureCEN"),Boolean)
            End Get
            Set
                Me("SerieFornitureCEN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Presenze() As String
            Get
                Return CType(Me("Presenze"),String)
            End Get
            Set
                Me("Presenze") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property GRA_Crescente() As Boolean
            Get
                Return CType(Me("GRA_Crescente"),Boolean)
            End Get
            Set
                Me("GRA_Crescente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property GRA_Valori() As Boolean
            Get
                Return CType(Me("GRA_Valori"),Boolean)
            End Get
            Set
                Me("GRA_Valori") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CAL_Navigator() As Boolean
            Get
                Return CType(Me("CAL_Navigator"),Boolean)
            End Get
            Set
                Me("CAL_Navigator") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property CAL_Risorse() As Integer
            Get
                Return CType(Me("CAL_Risorse"),Integer)
            End Get
            Set
                Me("CAL_Risorse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Week")>  _
        Public Property CAL_ActiveView() As Global.DevExpress.XtraScheduler.SchedulerViewType
            Get
                Return CType(Me("CAL_ActiveView"),Global.DevExpress.XtraScheduler.SchedulerViewType)
            End Get
            Set
                Me("CAL_ActiveView") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property CAL_Larghezza() As Integer
            Get
                Return CType(Me("CAL_Larghezza"),Integer)
            End Get
            Set
                Me("CAL_Larghezza") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Margins><Left>100</Left><Right>100</Right><Top>100</Top><Bottom>100</Bottom></Margins>")>  _
        Public Property CAL_Margins() As Global.System.Drawing.Printing.Margins
            Get
                Return CType(Me("CAL_Margins"),Global.System.Drawing.Printing.Margins)
            End Get
            Set
                Me("CAL_Margins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Margins><Left>100</Left><Right>100</Right><Top>100</Top><Bottom>100</Bottom></Margins>")>  _
        Public Property CON_Margins() As Global.System.Drawing.Printing.Margins
            Get
                Return CType(Me("CON_Margins"),Global.System.Drawing.Printing.Margins)
            End Get
            Set
                Me("CON_Margins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Margins><Left>100</Left><Right>100</Right><Top>100</Top><Bottom>100</Bottom></Margins>")>  _
        Public Property GRA_Margins() As Global.System.Drawing.Printing.Margins
            Get
                Return CType(Me("GRA_Margins"),Global.System.Drawing.Printing.Margins)
            End Get
            Set
                Me("GRA_Margins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Margins><Left>100</Left><Right>100</Right><Top>100</Top><Bottom>100</Bottom></Margins>")>  _
        Public Property STA_Margins() As Global.System.Drawing.Printing.Margins
            Get
                Return CType(Me("STA_Margins"),Global.System.Drawing.Printing.Margins)
            End Get
            Set
                Me("STA_Margins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Margins><Left>100</Left><Right>100</Right><Top>100</Top><Bottom>100</Bottom></Margins>")>  _
        Public Property TOP_Margins() As Global.System.Drawing.Printing.Margins
            Get
                Return CType(Me("TOP_Margins"),Global.System.Drawing.Printing.Margins)
            End Get
            Set
                Me("TOP_Margins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Modo() As String
            Get
                Return CType(Me("Modo"),String)
            End Get
            Set
                Me("Modo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DateMonth")>  _
        Public Property STA_GroupInterval() As Global.DevExpress.XtraPivotGrid.PivotGroupInterval
            Get
                Return CType(Me("STA_GroupInterval"),Global.DevExpress.XtraPivotGrid.PivotGroupInterval)
            End Get
            Set
                Me("STA_GroupInterval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property STA_Dettagliata() As Boolean
            Get
                Return CType(Me("STA_Dettagliata"),Boolean)
            End Get
            Set
                Me("STA_Dettagliata") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CON_SubTotali() As Boolean
            Get
                Return CType(Me("CON_SubTotali"),Boolean)
            End Get
            Set
                Me("CON_SubTotali") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CON_MostraRighe() As Boolean
            Get
                Return CType(Me("CON_MostraRighe"),Boolean)
            End Get
            Set
                Me("CON_MostraRighe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CON_RaggruppaPrefixControparte() As Boolean
            Get
                Return CType(Me("CON_RaggruppaPrefixControparte"),Boolean)
            End Get
            Set
                Me("CON_RaggruppaPrefixControparte") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Attivi")>  _
        Public Property VOCI_MostraDIP() As String
            Get
                Return CType(Me("VOCI_MostraDIP"),String)
            End Get
            Set
                Me("VOCI_MostraDIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Attivi")>  _
        Public Property VOCI_MostraCEN() As String
            Get
                Return CType(Me("VOCI_MostraCEN"),String)
            End Get
            Set
                Me("VOCI_MostraCEN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_RaggruppatoDIP() As Boolean
            Get
                Return CType(Me("VOCI_RaggruppatoDIP"),Boolean)
            End Get
            Set
                Me("VOCI_RaggruppatoDIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_RaggruppatoCEN() As Boolean
            Get
                Return CType(Me("VOCI_RaggruppatoCEN"),Boolean)
            End Get
            Set
                Me("VOCI_RaggruppatoCEN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_RaggruppatoASS() As Boolean
            Get
                Return CType(Me("VOCI_RaggruppatoASS"),Boolean)
            End Get
            Set
                Me("VOCI_RaggruppatoASS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_RaggruppatoSPE() As Boolean
            Get
                Return CType(Me("VOCI_RaggruppatoSPE"),Boolean)
            End Get
            Set
                Me("VOCI_RaggruppatoSPE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_RaggruppatoFOR() As Boolean
            Get
                Return CType(Me("VOCI_RaggruppatoFOR"),Boolean)
            End Get
            Set
                Me("VOCI_RaggruppatoFOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VociSelezionate() As Boolean
            Get
                Return CType(Me("VociSelezionate"),Boolean)
            End Get
            Set
                Me("VociSelezionate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_DescrizioneDIP() As Boolean
            Get
                Return CType(Me("VOCI_DescrizioneDIP"),Boolean)
            End Get
            Set
                Me("VOCI_DescrizioneDIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_DescrizioneCEN() As Boolean
            Get
                Return CType(Me("VOCI_DescrizioneCEN"),Boolean)
            End Get
            Set
                Me("VOCI_DescrizioneCEN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_DescrizioneASS() As Boolean
            Get
                Return CType(Me("VOCI_DescrizioneASS"),Boolean)
            End Get
            Set
                Me("VOCI_DescrizioneASS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_DescrizioneSPE() As Boolean
            Get
                Return CType(Me("VOCI_DescrizioneSPE"),Boolean)
            End Get
            Set
                Me("VOCI_DescrizioneSPE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOCI_DescrizioneFOR() As Boolean
            Get
                Return CType(Me("VOCI_DescrizioneFOR"),Boolean)
            End Get
            Set
                Me("VOCI_DescrizioneFOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property PERIODO_Range() As Integer
            Get
                Return CType(Me("PERIODO_Range"),Integer)
            End Get
            Set
                Me("PERIODO_Range") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2001-01-01")>  _
        Public Property PERIODO_DaData() As Date
            Get
                Return CType(Me("PERIODO_DaData"),Date)
            End Get
            Set
                Me("PERIODO_DaData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2001-01-01")>  _
        Public Property PERIODO_AData() As Date
            Get
                Return CType(Me("PERIODO_AData"),Date)
            End Get
            Set
                Me("PERIODO_AData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PERIODO_Shift() As Integer
            Get
                Return CType(Me("PERIODO_Shift"),Integer)
            End Get
            Set
                Me("PERIODO_Shift") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PREF_ApriUltimoFileUsato() As Boolean
            Get
                Return CType(Me("PREF_ApriUltimoFileUsato"),Boolean)
            End Get
            Set
                Me("PREF_ApriUltimoFileUsato") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Caramel")>  _
        Public Property PREF_SkinName() As String
            Get
                Return CType(Me("PREF_SkinName"),String)
            End Get
            Set
                Me("PREF_SkinName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CAL_Landscape() As Boolean
            Get
                Return CType(Me("CAL_Landscape"),Boolean)
            End Get
            Set
                Me("CAL_Landscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CON_Landscape() As Boolean
            Get
                Return CType(Me("CON_Landscape"),Boolean)
            End Get
            Set
                Me("CON_Landscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property GRA_Landscape() As Boolean
            Get
                Return CType(Me("GRA_Landscape"),Boolean)
            End Get
            Set
                Me("GRA_Landscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property STA_Landscape() As Boolean
            Get
                Return CType(Me("STA_Landscape"),Boolean)
            End Get
            Set
                Me("STA_Landscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TOP_Landscape() As Boolean
            Get
                Return CType(Me("TOP_Landscape"),Boolean)
            End Get
            Set
                Me("TOP_Landscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Registrazioni() As Integer
            Get
                Return CType(Me("Registrazioni"),Integer)
            End Get
            Set
                Me("Registrazioni") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PREF_MostraPercorsoIntero() As Boolean
            Get
                Return CType(Me("PREF_MostraPercorsoIntero"),Boolean)
            End Get
            Set
                Me("PREF_MostraPercorsoIntero") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CON_DataLunga() As Boolean
            Get
                Return CType(Me("CON_DataLunga"),Boolean)
            End Get
            Set
                Me("CON_DataLunga") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CAL_DescrizioneLunga() As Boolean
            Get
                Return CType(Me("CAL_DescrizioneLunga"),Boolean)
            End Get
            Set
                Me("CAL_DescrizioneLunga") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property STA_SubTotali() As Boolean
            Get
                Return CType(Me("STA_SubTotali"),Boolean)
            End Get
            Set
                Me("STA_SubTotali") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tutti")>  _
        Public Property SETT_MostraAttivi() As String
            Get
                Return CType(Me("SETT_MostraAttivi"),String)
            End Get
            Set
                Me("SETT_MostraAttivi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SETT_Raggruppato() As Boolean
            Get
                Return CType(Me("SETT_Raggruppato"),Boolean)
            End Get
            Set
                Me("SETT_Raggruppato") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SETT_MostraSabato() As Boolean
            Get
                Return CType(Me("SETT_MostraSabato"),Boolean)
            End Get
            Set
                Me("SETT_MostraSabato") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SETT_MostraDomenica() As Boolean
            Get
                Return CType(Me("SETT_MostraDomenica"),Boolean)
            End Get
            Set
                Me("SETT_MostraDomenica") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SETT_Ore1() As Boolean
            Get
                Return CType(Me("SETT_Ore1"),Boolean)
            End Get
            Set
                Me("SETT_Ore1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SETT_Ore2() As Boolean
            Get
                Return CType(Me("SETT_Ore2"),Boolean)
            End Get
            Set
                Me("SETT_Ore2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SETT_Ore3() As Boolean
            Get
                Return CType(Me("SETT_Ore3"),Boolean)
            End Get
            Set
                Me("SETT_Ore3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PERIODO_AdOggi() As Boolean
            Get
                Return CType(Me("PERIODO_AdOggi"),Boolean)
            End Get
            Set
                Me("PERIODO_AdOggi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PREF_Settimanali_AutoSave() As Boolean
            Get
                Return CType(Me("PREF_Settimanali_AutoSave"),Boolean)
            End Get
            Set
                Me("PREF_Settimanali_AutoSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property TipoDoc() As Integer
            Get
                Return CType(Me("TipoDoc"),Integer)
            End Get
            Set
                Me("TipoDoc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Aggiorna_Settings() As Boolean
            Get
                Return CType(Me("Aggiorna_Settings"),Boolean)
            End Get
            Set
                Me("Aggiorna_Settings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1000, 600")>  _
        Public Property SETT_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("SETT_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("SETT_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800, 600")>  _
        Public Property REG_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("REG_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("REG_Size") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Calsano.My.MySettings
            Get
                Return Global.Calsano.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
