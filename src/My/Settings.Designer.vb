Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sNuclideLast() As String
            Get
                Return CType(Me("sNuclideLast"), String)
            End Get
            Set
                Me("sNuclideLast") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Element")>  _
        Public Property sElementSortCol() As String
            Get
                Return CType(Me("sElementSortCol"), String)
            End Get
            Set
                Me("sElementSortCol") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sXLSPath() As String
            Get
                Return CType(Me("sXLSPath"), String)
            End Get
            Set
                Me("sXLSPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sBfSODLOrt() As String
            Get
                Return CType(Me("sBfSODLOrt"), String)
            End Get
            Set
                Me("sBfSODLOrt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sShieldNuclide() As String
            Get
                Return CType(Me("sShieldNuclide"), String)
            End Get
            Set
                Me("sShieldNuclide") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sShieldEnergy() As String
            Get
                Return CType(Me("sShieldEnergy"), String)
            End Get
            Set
                Me("sShieldEnergy") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")>  _
        Public Property sPHPServer() As String
            Get
                Return CType(Me("sPHPServer"), String)
            End Get
            Set
                Me("sPHPServer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sisylizenz")>  _
        Public Property sPHPDatabase() As String
            Get
                Return CType(Me("sPHPDatabase"), String)
            End Get
            Set
                Me("sPHPDatabase") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sisy")>  _
        Public Property sPHPUser() As String
            Get
                Return CType(Me("sPHPUser"), String)
            End Get
            Set
                Me("sPHPUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sisy")>  _
        Public Property sPHPPassword() As String
            Get
                Return CType(Me("sPHPPassword"), String)
            End Get
            Set
                Me("sPHPPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3306")>  _
        Public Property sPHPPort() As String
            Get
                Return CType(Me("sPHPPort"), String)
            End Get
            Set
                Me("sPHPPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.imis.bfs.de/ogc/opendata/ows")>  _
        Public Property sBfSODLURL() As String
            Get
                Return CType(Me("sBfSODLURL"), String)
            End Get
            Set
                Me("sBfSODLURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lScreenNr() As Integer
            Get
                Return CType(Me("lScreenNr"), Integer)
            End Get
            Set
                Me("lScreenNr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lScreenLeft() As Integer
            Get
                Return CType(Me("lScreenLeft"), Integer)
            End Get
            Set
                Me("lScreenLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lScreenTop() As Integer
            Get
                Return CType(Me("lScreenTop"), Integer)
            End Get
            Set
                Me("lScreenTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lScreenHeight() As Integer
            Get
                Return CType(Me("lScreenHeight"), Integer)
            End Get
            Set
                Me("lScreenHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lScreenWidth() As Integer
            Get
                Return CType(Me("lScreenWidth"), Integer)
            End Get
            Set
                Me("lScreenWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lShieldMaterial() As Integer
            Get
                Return CType(Me("lShieldMaterial"), Integer)
            End Get
            Set
                Me("lShieldMaterial") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property lShieldDuration() As Integer
            Get
                Return CType(Me("lShieldDuration"), Integer)
            End Get
            Set
                Me("lShieldDuration") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property rShieldActivity() As Double
            Get
                Return CType(Me("rShieldActivity"), Double)
            End Get
            Set
                Me("rShieldActivity") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property rShieldDistance() As Double
            Get
                Return CType(Me("rShieldDistance"), Double)
            End Get
            Set
                Me("rShieldDistance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property rShieldThickness() As Double
            Get
                Return CType(Me("rShieldThickness"), Double)
            End Get
            Set
                Me("rShieldThickness") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property bAutoUpdateCheck() As Boolean
            Get
                Return CType(Me("bAutoUpdateCheck"), Boolean)
            End Get
            Set
                Me("bAutoUpdateCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property bDownloadBfSODL() As Boolean
            Get
                Return CType(Me("bDownloadBfSODL"), Boolean)
            End Get
            Set
                Me("bDownloadBfSODL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property bElementSortDesc() As Boolean
            Get
                Return CType(Me("bElementSortDesc"), Boolean)
            End Get
            Set
                Me("bElementSortDesc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bExpandPhysik() As Boolean
            Get
                Return CType(Me("bExpandPhysik"), Boolean)
            End Get
            Set
                Me("bExpandPhysik") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bExpandDeutschland() As Boolean
            Get
                Return CType(Me("bExpandDeutschland"), Boolean)
            End Get
            Set
                Me("bExpandDeutschland") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bExpandSchweiz() As Boolean
            Get
                Return CType(Me("bExpandSchweiz"), Boolean)
            End Get
            Set
                Me("bExpandSchweiz") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bExpandTransport() As Boolean
            Get
                Return CType(Me("bExpandTransport"), Boolean)
            End Get
            Set
                Me("bExpandTransport") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bExpandChemie() As Boolean
            Get
                Return CType(Me("bExpandChemie"), Boolean)
            End Get
            Set
                Me("bExpandChemie") = value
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
        Friend ReadOnly Property Settings() As Global.SISyII.My.MySettings
            Get
                Return Global.SISyII.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
