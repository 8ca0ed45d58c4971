Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RecentConfigFilename1() As String
            Get
                Return CType(Me("RecentConfigFilename1"),String)
            End Get
            Set
                Me("RecentConfigFilename1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RecentConfigFilename2() As String
            Get
                Return CType(Me("RecentConfigFilename2"),String)
            End Get
            Set
                Me("RecentConfigFilename2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RecentConfigFilename3() As String
            Get
                Return CType(Me("RecentConfigFilename3"),String)
            End Get
            Set
                Me("RecentConfigFilename3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RecentConfigFilename4() As String
            Get
                Return CType(Me("RecentConfigFilename4"),String)
            End Get
            Set
                Me("RecentConfigFilename4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")>  _
        Public Property BrushLandNode() As System.Drawing.Color
            Get
                Return CType(Me("BrushLandNode"),System.Drawing.Color)
            End Get
            Set
                Me("BrushLandNode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property BrushSeaNode() As System.Drawing.Color
            Get
                Return CType(Me("BrushSeaNode"),System.Drawing.Color)
            End Get
            Set
                Me("BrushSeaNode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SandyBrown")>  _
        Public Property BrushShoreNode() As System.Drawing.Color
            Get
                Return CType(Me("BrushShoreNode"),System.Drawing.Color)
            End Get
            Set
                Me("BrushShoreNode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property BrushNodeSize() As Integer
            Get
                Return CType(Me("BrushNodeSize"),Integer)
            End Get
            Set
                Me("BrushNodeSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property PenRoadColor() As System.Drawing.Color
            Get
                Return CType(Me("PenRoadColor"),System.Drawing.Color)
            End Get
            Set
                Me("PenRoadColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property PenRoadSize() As Single
            Get
                Return CType(Me("PenRoadSize"),Single)
            End Get
            Set
                Me("PenRoadSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property PenSealaneColor() As System.Drawing.Color
            Get
                Return CType(Me("PenSealaneColor"),System.Drawing.Color)
            End Get
            Set
                Me("PenSealaneColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property PenSealaneSize() As Single
            Get
                Return CType(Me("PenSealaneSize"),Single)
            End Get
            Set
                Me("PenSealaneSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Orange")>  _
        Public Property PenPipelineColor() As System.Drawing.Color
            Get
                Return CType(Me("PenPipelineColor"),System.Drawing.Color)
            End Get
            Set
                Me("PenPipelineColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property PenPipelineSize() As Single
            Get
                Return CType(Me("PenPipelineSize"),Single)
            End Get
            Set
                Me("PenPipelineSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")>  _
        Public Property RiskZeroForUtilization() As Double
            Get
                Return CType(Me("RiskZeroForUtilization"),Double)
            End Get
            Set
                Me("RiskZeroForUtilization") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.LAWST.My.MySettings
            Get
                Return Global.LAWST.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
