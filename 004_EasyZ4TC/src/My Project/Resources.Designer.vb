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
                    resourceMan = New Global.System.Resources.ResourceManager("EasyZ4TC.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ConnessoaZ() As String
            Get
                Return ResourceManager.GetString("ConnessoaZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NonConnessoaZ() As String
            Get
                Return ResourceManager.GetString("NonConnessoaZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NonTrovatoZ() As String
            Get
                Return ResourceManager.GetString("NonTrovatoZ", resourceCulture)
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

        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tensione() As String
            Get
                Return ResourceManager.GetString("Tensione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCJ() As String
            Get
                Return ResourceManager.GetString("TCJ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCK() As String
            Get
                Return ResourceManager.GetString("TCK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCR() As String
            Get
                Return ResourceManager.GetString("TCR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCS() As String
            Get
                Return ResourceManager.GetString("TCS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCT() As String
            Get
                Return ResourceManager.GetString("TCT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCB() As String
            Get
                Return ResourceManager.GetString("TCB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCE() As String
            Get
                Return ResourceManager.GetString("TCE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCN() As String
            Get
                Return ResourceManager.GetString("TCN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HelpFile() As String
            Get
                Return ResourceManager.GetString("HelpFile", resourceCulture)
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

        Friend ReadOnly Property Sfondo_Easy_New2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sfondo_Easy_New2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_off", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property led_spento() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("led_spento", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property led_acceso() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("led_acceso", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property indietro3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("indietro3_trasp_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avanti3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("avanti3_trasp_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca_auto_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca_auto_trasp_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ricerca_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property offline_trasp_Z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("offline_trasp_Z", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property collegamento_Z_new() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("collegamento_Z_new", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_a_Z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("invia_a_Z_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_a_z_multipli_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("invia_a_z_multipli_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property torna_menu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("torna_menu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salva_su_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("salva_su_file_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prova_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("prova_conf_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_conf_trasp_z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_conf_trasp_z", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_conf_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_z_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_file_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modifica_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("modifica_trasp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
