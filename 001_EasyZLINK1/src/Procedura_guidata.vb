' Holds the instance state of a Windows Forms window, with fields and no methods. The state falls
' into groups: serial and Modbus objects with integers used during a search, strings for section
' and key names, arrays of clsDigitale and clsAnalogica objects each paired with its own count, a
' HexImage and SerialCommandProcessor with unsigned 32-bit counters and a file dialog, and the
' Friend WithEvents controls, timers and menu items of the layout. Every field belongs to the
' instance, so each open copy of the form keeps its own values. None of these fields has an
' initializer, so all start at their type defaults: Nothing, 0 or False.
Imports Controlli

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Variabili"

#Region "Variabili connessione"
    ''' <summary>
    ''' With no initializer, cult starts as Nothing, and mode starts at 0 like every Integer field
    ''' here.
    ''' </summary>
    Private cult As String
    Private mode As Integer
    ''' <summary>
    ''' A Boolean field with no initializer starts False, as do offline, ra_newAddr, fileOk,
    ''' updateBLon and cmbFunzEnabled further down.
    ''' </summary>
    Private flag_test_configurazione As Boolean
    ''' <summary>
    ''' inifile is the only Public field of the form, so code outside the class can set it directly
    ''' on the instance before or after the form is shown.
    ''' </summary>
    Public inifile As String
    ''' <summary>
    ''' mCom and mRtu are typed from the Controlli namespace imported above and stay Nothing until
    ''' an instance is assigned; calling a member on either before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private mCom As Controlli.clsSeriale
    Private mRtu As Controlli.clsModbus

    ''' <summary>
    ''' Declared with empty parentheses, tabs is Nothing rather than an empty array, so reading
    ''' tabs.Length before an array is assigned throws NullReferenceException.
    ''' </summary>
    Private tabs() As TabPage

    ''' <summary>
    ''' stato starts at 0, so any code that branches on it sees state 0 until the first assignment.
    ''' </summary>
    Private stato As Integer
    ''' <summary>
    ''' ricautComs is an unallocated String array paired with the index ricautIndCom. With the index
    ''' at its default 0, it points at the first element once the array is filled, for example
    ''' element 0 of a three-element array whose upper bound is 2.
    ''' </summary>
    Private ricautComs() As String
    Private ricautIndCom As Integer
    ''' <summary>
    ''' ricautBaud, ricautParity and ricautAddr are plain Integers starting at 0. Unlike Modbus
    ''' slave addresses, which start at 1, 0 is therefore the value before anything is assigned.
    ''' </summary>
    Private ricautBaud As Integer
    Private ricautParity As Integer
    Private ricautAddr As Integer



#End Region

#Region "Variabili ini file generale"
    ''' <summary>
    ''' sezMain and the Key strings below start as Nothing; each must be given a value before it is
    ''' used as a section or key text.
    ''' </summary>
    Private sezMain As String
    Private KeyNumericUpDownTimeoutDiscovery As String
    Private KeyNumericUpDownQuarantena As String

    Private KeyBaudFisico As String
    Private KeyParityFisico As String
    Private KeyBitStopFisico As String
    Private KeyTipoMSSL As String
    Private KeyFunzionamento As String
    Private KeyRetryRadio As String
    Private KeyRetryPercorso As String
    Private KeyTimeoutRadio As String
    Private KeyCifraturaRadio As String
    Private KeyTimeoutBus As String
    Private KeyChiaveRete As String
    Private KeyRemIOdelay As String
    Private KeyRemIOntent As String
    Private KeyRemIOtmo As String
    Private KeyRemIOndigitali As String
#End Region

#Region "Variabili sezione digitale"
    ''' <summary>
    ''' This group of strings, like the main group, is declared without values and stays Nothing
    ''' until assigned.
    ''' </summary>
    Private sezDigitale As String
    Private KeyRemIOdigitaleTipo As String
    Private KeyRemIOdigitaleSrgDispositivo As String
    Private KeyRemIOdigitaleSrgNome As String
    Private KeyRemIOdigitaleSrgMBtype As String
    Private KeyRemIOdigitaleSrgMBaddr As String
    Private KeyRemIOdigitaleSrgMBreg As String
    Private KeyRemIOdigitaleSrgMBbit As String
    Private KeyRemIOdigitaleDstDispositivo As String
    Private KeyRemIOdigitaleDstNome As String
    Private KeyRemIOdigitaleDstMBtype As String
    Private KeyRemIOdigitaleDstMBaddr As String
    Private KeyRemIOdigitaleDstMBreg As String
    Private KeyRemIOdigitaleDstMBbit As String
    Private KeyRemIOdigitaleInvert As String
    Private KeyRemIOdigitaleFault As String
    Private KeyRemIOnanalogiche As String
#End Region

#Region "Variabili sezione analogica"
    ''' <summary>
    ''' The analogue group of strings mirrors the digital one. It has four extra scale strings and
    ''' lacks the bit and invert strings.
    ''' </summary>
    Private sezAnalogica As String
    Private KeyRemIOanalogicaTipo As String
    Private KeyRemIOanalogicaSrgDispositivo As String
    Private KeyRemIOanalogicaSrgNome As String
    Private KeyRemIOanalogicaSrgMBtype As String
    Private KeyRemIOanalogicaSrgMBaddr As String
    Private KeyRemIOanalogicaSrgMBreg As String
    Private KeyRemIOanalogicaDstDispositivo As String
    Private KeyRemIOanalogicaDstNome As String
    Private KeyRemIOanalogicaDstMBtype As String
    Private KeyRemIOanalogicaDstMBaddr As String
    Private KeyRemIOanalogicaDstMBreg As String
    Private KeyRemIOanalogicaScalaInBegin As String
    Private KeyRemIOanalogicaScalaInEnd As String
    Private KeyRemIOanalogicaScalaOutBegin As String
    Private KeyRemIOanalogicaScalaOutEnd As String
    Private KeyRemIOanalogicaFault As String
#End Region

    ''' <summary>
    ''' The count dimVALIS is kept apart from VALIs, so the two can disagree. Code that walks the
    ''' array by the count must keep dimVALIS no larger than VALIs.Length, or indexing throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private VALIs() As Integer
    Private dimVALIS As Integer

    Private wkdir As String
    ''' <summary>
    ''' ra_values is an unallocated String array. ra_index, ra_addr, ra_addr_max, ra_total and
    ''' ra_tent all start at 0, so a comparison such as ra_addr &lt;= ra_addr_max holds before any
    ''' of them is set.
    ''' </summary>
    Private ra_values() As String
    Private ra_index As Integer
    Private ra_addr As Integer
    Private ra_addr_max As Integer
    Private ra_total As Integer
    Private ra_tent As Integer
    Private ra_newAddr As Boolean
    ''' <summary>
    ''' offline defaults to False until assigned.
    ''' </summary>
    Private offline As Boolean

    ''' <summary>
    ''' fw is an Integer with no initializer and starts at 0.
    ''' </summary>
    Private fw As Integer

    'Strumenti utlizzati
    Dim digitali() As clsDigitale
    ''' <summary>
    ''' In VB, Dim at class level declares a Private field, so numDigitali and the other Dim fields
    ''' here behave like the Private ones above. ReDim Preserve works even while digitali is still
    ''' Nothing. Because VB bounds include the upper index, ReDim Preserve digitali(numDigitali)
    ''' with the count at 0 yields a one-element array.
    ''' </summary>
    Dim numDigitali As Integer
    ''' <summary>
    ''' analogiche and numAnalogiche follow the same array-plus-count pairing as digitali and
    ''' numDigitali, so the two values must be kept in step.
    ''' </summary>
    Dim analogiche() As clsAnalogica
    Dim numAnalogiche As Integer

    ''' <summary>
    ''' mappaBaud is an Integer array left unallocated; any lookup into it needs an array assigned
    ''' first.
    ''' </summary>
    Private mappaBaud() As Integer

    Dim hexImage As HexImage
    Dim serialCommProc As SerialCommandProcessor
    ''' <summary>
    ''' appLength, deletingReg and thisReg are UInt32, with a range of 0 to 4294967295. With VB's
    ''' default checked arithmetic, storing a negative result back throws OverflowException: thisReg
    ''' = 0 followed by thisReg = thisReg - 1 fails rather than wrapping around.
    ''' </summary>
    Dim appLength As UInt32
    Dim deletingReg As UInt32
    Dim thisReg As UInt32
    ''' <summary>
    ''' counter and barvalue are signed Integers starting at 0, unlike the unsigned fields just
    ''' above.
    ''' </summary>
    Dim counter As Integer
    ''' <summary>
    ''' openFileDialog1 is a plain field, not WithEvents, so no method can bind its events with
    ''' Handles. It stays Nothing until a dialog is created.
    ''' </summary>
    Dim openFileDialog1 As OpenFileDialog
    Dim barvalue As Integer
    Dim fileOk As Boolean
    Dim updateBLon As Boolean
    ''' <summary>
    ''' The four ArrayList fields hold items as Object, so values read back need a cast to their
    ''' real type. Each list is Nothing until created with New.
    ''' </summary>
    Private moduliDigitaliSrg As ArrayList
    Private moduliDigitaliDst As ArrayList
    Private moduliAnalogicaSrg As ArrayList
    Private moduliAnalogicaDst As ArrayList
    Private cmbFunzEnabled As Boolean

#End Region

    ''' <summary>
    ''' A System.Windows.Forms.Timer built with this container is disposed along with it when the
    ''' container is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend, so any code in the same assembly can reach it. Being
    ''' WithEvents, methods can attach to its events with Handles, and assigning a new instance to
    ''' the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox38 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox39 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox40 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox41 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox42 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox43 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox44 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox45 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox46 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox47 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox48 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox49 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox50 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox51 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox52 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox53 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox54 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox55 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox56 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox57 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox58 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox59 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox60 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox61 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox62 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox63 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox64 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox65 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox66 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox67 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox68 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox69 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox70 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox71 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox72 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox73 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox74 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    ''' <summary>
    ''' Timer3 and Timer4, like Timer2 below, are System.Windows.Forms.Timer. They raise Tick on the
    ''' UI thread, so tick handlers can update controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' MenuStrip1 and the items after it form one set of menu fields. FileToolStripMenuItem1 and
    ''' the items named with a trailing 1 further down form a second set with parallel names, each
    ''' its own field.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents LinguaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonHome As System.Windows.Forms.Button
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' TabPage13 to TabPage23 and the group boxes are typed with the project's own EasyZLINK1
    ''' classes rather than the standard TabPage and GroupBox, fully qualified by namespace.
    ''' </summary>
    Friend WithEvents TabPage13 As EasyZLINK1.DratefenTabPage
    Friend WithEvents TabPage14 As EasyZLINK1.DratefenTabPage
    Friend WithEvents TabPage15 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox17 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox18 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents TabPage16 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox19 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents TabPage17 As EasyZLINK1.DratefenTabPage
    ''' <summary>
    ''' TrackBar1 and TrackBar2 use the EasyZLINK1 DratefenTrackBar type instead of the standard
    ''' TrackBar.
    ''' </summary>
    Friend WithEvents TrackBar1 As EasyZLINK1.DratefenTrackBar
    Friend WithEvents TabPage18 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox20 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox21 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents TabPage19 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox22 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents TabPage20 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox23 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox24 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents TrackBar2 As EasyZLINK1.DratefenTrackBar
    Friend WithEvents TabPage21 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox25 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox26 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents TabPage22 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox27 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox28 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents TabPage23 As EasyZLINK1.DratefenTabPage
    Friend WithEvents GroupBox29 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox30 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox31 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox32 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents GroupBox33 As EasyZLINK1.DratefenGroupBox
    ''' <summary>
    ''' Timer2, like the other timers, is a System.Windows.Forms.Timer whose Tick runs on the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox3 As EasyZLINK1.DratefenGroupBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    ''' <summary>
    ''' PictureBoxSpiegazione is the only picture box here with a descriptive name; the others are
    ''' numbered.
    ''' </summary>
    Friend WithEvents PictureBoxSpiegazione As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnRicercaMan and manualCom are declared WithEvents, so handlers for their events can be
    ''' bound with Handles.
    ''' </summary>
    Friend WithEvents btnRicercaMan As System.Windows.Forms.Button
    Friend WithEvents TabPage11 As EasyZLINK1.DratefenTabPage
    Friend WithEvents manualCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnUpgrade, Label157 and ComboBoxModel sit at the end of the list. As WithEvents fields,
    ''' they can be given handlers with Handles like the controls above.
    ''' </summary>
    Friend WithEvents btnUpgrade As System.Windows.Forms.Button
    Friend WithEvents Label157 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBoxModel is a ComboBox like manualCom and the numbered ComboBox fields, and
    ''' LabelModello is a Label.
    ''' </summary>
    Friend WithEvents ComboBoxModel As System.Windows.Forms.ComboBox
    Friend WithEvents LabelModello As System.Windows.Forms.Label

End Class
