' Starts the wizard form. The constructor reads the saved language from a per-user ini file and
' applies it to the thread culture before InitializeComponent, so the controls load in that
' language. On Load, every tab page is moved into the tabs array and only the first is shown, with
' stato at 0. The message helpers open modal dialogs placed from the form's location and size.
' cambiaLingua writes a new language to the same ini file, and buildWord packs text into 16-bit
' words.
Imports Controlli
Imports System.IO
Imports System.Reflection
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Membri del Form Designer"
#End Region

#Region "Variables"
    ''' <summary>
    ''' Section and key names passed to clsINI when reading and writing the ini file.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    Public Shared default_ini As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.z4tc")

#End Region

#Region "VisualizzaMsgBox"
    ''' <summary>
    ''' Returns True only when the dialog closes with OK. Any other result, such as closing the
    ''' window, gives False. Using disposes the dialog on both paths.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Using v As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
            If (Not v.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Return False
            End If
        End Using
        Return True
    End Function
    Public Sub visualizzaMsg(ByVal s As String)
        Dim v As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        v.ShowDialog()
        v.Dispose()
    End Sub
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim v As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        v.ShowDialog()
        v.Dispose()
        ' A second dialog shows ex.ToString, which includes the exception type and stack trace.
        If ex IsNot Nothing Then
            v = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            v.ShowDialog()
            v.Dispose()
        End If
    End Sub
#End Region

#Region "FORM_LOAD"
    Public Sub New()

        ' The constructor, Load and cambiaLingua all use this ini path inside the user's documents
        ' folder.
        inifile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "Easy_Z_4TC")
        inifile = Path.Combine(inifile, "Easy_Z_4TC.ini")

        ' An unknown culture name makes CreateSpecificCulture throw, and the code then falls back
        ' to "en".
        Try
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        InitializeComponent()
    End Sub

    Private Sub Procedura_guidata_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Crezione della schede di impostazione.
        ReDim tabs(0 To (TabControl1.TabCount - 1))
        For i As Integer = 0 To TabControl1.TabCount - 1
            ' Index 0 is taken and removed each time, so pages are saved in their original order
            ' and the control ends up empty.
            tabs(i) = TabControl1.TabPages(0)
            TabControl1.TabPages.RemoveAt(0)
        Next
        'Azzeramento del tab utile ad impostare il collegamento sul modbus
        stato = 0
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True

        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0

        'Modifica del titolo dell'applicazione
        Dim versione As Version = Assembly.GetExecutingAssembly().GetName().Version
        ' Minor and Build are joined with no separator, so version 1.2.3 shows as "VER 1.23".
        Label_versione.Text = String.Format("VER {0}.{1}{2}", versione.Major, versione.Minor, versione.Build)

        'Visualizzazione dello stato non connesso al controllo
        txtStato.Text = My.Resources.StNonConnesso
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
    End Sub
#End Region

#Region "FUNZIONI"

    ''' <summary>
    ''' The culture is applied only in the constructor, so a new choice takes effect at the next
    ''' launch. b controls whether the user is warned about this. Cancelling the dialog writes
    ''' nothing.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim v As New frmSelezioneLinguaggio(cult)
        If v.ShowDialog() = Windows.Forms.DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, v.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)
        End If
    End Sub

    Private Sub buildWord(ByRef reply() As Integer, ByVal pos As Integer, ByVal s As String)
        'aggiungo eventualmente un carattere nullo in coda
        If (s.Length Mod 2) <> 0 Then s += vbNullChar
        ' Each Integer holds two characters: the first in the low byte, the second in the high
        ' byte. For example, "ABC" is padded to four characters and gives 66*256+65=16961, then
        ' 67. reply must have room for pos plus half the padded length.
        For i As Integer = 0 To (s.Length / 2) - 1
            reply(pos + i) = (Asc(s(2 * i + 1)) * 256) + Asc(s(2 * i))
        Next
    End Sub
#End Region


End Class
