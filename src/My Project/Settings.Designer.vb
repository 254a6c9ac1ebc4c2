Namespace My

    ''' <summary>
    ''' The settings the program reads, writes or binds, kept per user and saved when the program
    ''' ends.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName() As String
            Get
                Return CType(Me("FileName"), String)
            End Get
            Set
                Me("FileName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileTitle() As String
            Get
                Return CType(Me("FileTitle"), String)
            End Get
            Set
                Me("FileTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ModeIndex() As Integer
            Get
                Return CType(Me("ModeIndex"), Integer)
            End Get
            Set
                Me("ModeIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property GrayBackcolor() As Boolean
            Get
                Return CType(Me("GrayBackcolor"), Boolean)
            End Get
            Set
                Me("GrayBackcolor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowToolTip() As Boolean
            Get
                Return CType(Me("ShowToolTip"), Boolean)
            End Get
            Set
                Me("ShowToolTip") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelQSO() As Boolean
            Get
                Return CType(Me("ShowDatalabelQSO"), Boolean)
            End Get
            Set
                Me("ShowDatalabelQSO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelMonth() As Boolean
            Get
                Return CType(Me("ShowDatalabelMonth"), Boolean)
            End Get
            Set
                Me("ShowDatalabelMonth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelDXCC_Main() As Boolean
            Get
                Return CType(Me("ShowDatalabelDXCC_Main"), Boolean)
            End Get
            Set
                Me("ShowDatalabelDXCC_Main") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelCont() As Boolean
            Get
                Return CType(Me("ShowDatalabelCont"), Boolean)
            End Get
            Set
                Me("ShowDatalabelCont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelQSObyMode() As Boolean
            Get
                Return CType(Me("ShowDatalabelQSObyMode"), Boolean)
            End Get
            Set
                Me("ShowDatalabelQSObyMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelDXCC() As Boolean
            Get
                Return CType(Me("ShowDatalabelDXCC"), Boolean)
            End Get
            Set
                Me("ShowDatalabelDXCC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelModeAlltime() As Boolean
            Get
                Return CType(Me("ShowDatalabelModeAlltime"), Boolean)
            End Get
            Set
                Me("ShowDatalabelModeAlltime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ShowDatalabelBandAlltime() As Boolean
            Get
                Return CType(Me("ShowDatalabelBandAlltime"), Boolean)
            End Get
            Set
                Me("ShowDatalabelBandAlltime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property Location1() As Global.System.Drawing.Point
            Get
                Return CType(Me("Location1"), Global.System.Drawing.Point)
            End Get
            Set
                Me("Location1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property Location3() As Global.System.Drawing.Point
            Get
                Return CType(Me("Location3"), Global.System.Drawing.Point)
            End Get
            Set
                Me("Location3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property Location4() As Global.System.Drawing.Point
            Get
                Return CType(Me("Location4"), Global.System.Drawing.Point)
            End Get
            Set
                Me("Location4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property Location5() As Global.System.Drawing.Point
            Get
                Return CType(Me("Location5"), Global.System.Drawing.Point)
            End Get
            Set
                Me("Location5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property Location6() As Global.System.Drawing.Point
            Get
                Return CType(Me("Location6"), Global.System.Drawing.Point)
            End Get
            Set
                Me("Location6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property Location14() As Global.System.Drawing.Point
            Get
                Return CType(Me("Location14"), Global.System.Drawing.Point)
            End Get
            Set
                Me("Location14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property Location15() As Global.System.Drawing.Point
            Get
                Return CType(Me("Location15"), Global.System.Drawing.Point)
            End Get
            Set
                Me("Location15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("458, 250")>
        Public Property Size3() As Global.System.Drawing.Size
            Get
                Return CType(Me("Size3"), Global.System.Drawing.Size)
            End Get
            Set
                Me("Size3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("404, 254")>
        Public Property Size4() As Global.System.Drawing.Size
            Get
                Return CType(Me("Size4"), Global.System.Drawing.Size)
            End Get
            Set
                Me("Size4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("280, 249")>
        Public Property Size5() As Global.System.Drawing.Size
            Get
                Return CType(Me("Size5"), Global.System.Drawing.Size)
            End Get
            Set
                Me("Size5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("338, 206")>
        Public Property Size6() As Global.System.Drawing.Size
            Get
                Return CType(Me("Size6"), Global.System.Drawing.Size)
            End Get
            Set
                Me("Size6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("276, 244")>
        Public Property Size14() As Global.System.Drawing.Size
            Get
                Return CType(Me("Size14"), Global.System.Drawing.Size)
            End Get
            Set
                Me("Size14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("271, 241")>
        Public Property Size15() As Global.System.Drawing.Size
            Get
                Return CType(Me("Size15"), Global.System.Drawing.Size)
            End Get
            Set
                Me("Size15") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SummaryV2.My.MySettings
            Get
                Return Global.SummaryV2.My.MySettings.Default
            End Get
        End Property

    End Module
End Namespace
