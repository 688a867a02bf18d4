Option Strict On
Option Explicit On

Namespace My.Resources

    ' Strongly typed access to the program's strings and images (My Project/Resources.resx).
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EasyZSG.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property StNonConnesso() As String
            Get
                Return ResourceManager.GetString("StNonConnesso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StConnesso() As String
            Get
                Return ResourceManager.GetString("StConnesso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConnessoaZSG() As String
            Get
                Return ResourceManager.GetString("ConnessoaZSG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NonConnessoaZSG() As String
            Get
                Return ResourceManager.GetString("NonConnessoaZSG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NonTrovatoZSG() As String
            Get
                Return ResourceManager.GetString("NonTrovatoZSG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FwError() As String
            Get
                Return ResourceManager.GetString("FwError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CambioParModbus() As String
            Get
                Return ResourceManager.GetString("CambioParModbus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SendOk() As String
            Get
                Return ResourceManager.GetString("SendOk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SendErr() As String
            Get
                Return ResourceManager.GetString("SendErr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReadOk() As String
            Get
                Return ResourceManager.GetString("ReadOk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReadErr() As String
            Get
                Return ResourceManager.GetString("ReadErr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelSaveFile() As String
            Get
                Return ResourceManager.GetString("SelSaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelLoadFile() As String
            Get
                Return ResourceManager.GetString("SelLoadFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrSaveFile() As String
            Get
                Return ResourceManager.GetString("ErrSaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return ResourceManager.GetString("ErrLoadFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFileDef() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileDef", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FinePrg() As String
            Get
                Return ResourceManager.GetString("FinePrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WorkDir() As String
            Get
                Return ResourceManager.GetString("WorkDir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return ResourceManager.GetString("nuovaVersione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return ResourceManager.GetString("versioneAggiornata", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return ResourceManager.GetString("Aggiornamento", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bipolar() As String
            Get
                Return ResourceManager.GetString("Bipolar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Unipolar() As String
            Get
                Return ResourceManager.GetString("Unipolar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModePesonoto() As String
            Get
                Return ResourceManager.GetString("ModePesonoto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModeSenzaPesonoto() As String
            Get
                Return ResourceManager.GetString("ModeSenzaPesonoto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HelpFile() As String
            Get
                Return ResourceManager.GetString("HelpFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_on() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_on", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_off", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property led_acceso() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("led_acceso", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property led_spento() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("led_spento", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
