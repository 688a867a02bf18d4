' Declares the controls and private state of a Windows Forms form: serial and Modbus helper
' objects, section and key names for configuration files, and fields for stepping through baud,
' parity and address combinations. Every control is a Friend WithEvents field, so Handles clauses
' in other parts of this partial class can bind to its events, and handlers move to whatever new
' instance is assigned to the field. The DesignerGenerated attribute ties the class to the Windows
' Forms designer, which rewrites control fields when the layout is edited. Only the helper
' objects, the key strings and ra_values have initial values; every other field starts at its type
' default of 0, False or Nothing.
Imports Controlli
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Under the designer pattern, components created with this container are disposed when the
    ''' container is disposed, so non-control components added to it need no separate cleanup.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend access lets any class in the same assembly reach these controls through a form
    ''' instance, not only this form's own code.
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
    ''' <summary>
    ''' Setting NumericUpDown.Value outside Minimum to Maximum throws ArgumentOutOfRangeException,
    ''' and Value is a Decimal, so code that stores it in an Integer field needs a conversion.
    ''' </summary>
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox.SelectedIndex is -1 while nothing is selected, so code that uses it to index Items
    ''' or a parallel array must handle that value before reading.
    ''' </summary>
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
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it replaces, so code that
    ''' swaps images on these boxes often should dispose old ones it created.
    ''' </summary>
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
    Friend WithEvents RichTextBox25 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so Tick handlers can update these
    ''' controls directly without Invoke, but a long handler blocks the form while it runs.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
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
    ''' These tab, group box and track bar fields use the project's own types, named with the
    ''' EasyZ4TC root namespace, so a change to that namespace must be carried into these
    ''' declarations.
    ''' </summary>
    Friend WithEvents TabPage13 As EasyZ4TC.DratefenTabPage
    Friend WithEvents TabPage14 As EasyZ4TC.DratefenTabPage
    Friend WithEvents TabPage15 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox17 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox18 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents TabPage16 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox19 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents TabPage17 As EasyZ4TC.DratefenTabPage
    Friend WithEvents TrackBar1 As EasyZ4TC.DratefenTrackBar
    Friend WithEvents TabPage18 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox20 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox21 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents TabPage19 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox22 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents TabPage20 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox23 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox24 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents TrackBar2 As EasyZ4TC.DratefenTrackBar
    Friend WithEvents TabPage21 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox25 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox26 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents TabPage22 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox27 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox28 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents TabPage23 As EasyZ4TC.DratefenTabPage
    Friend WithEvents GroupBox29 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox30 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox31 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox32 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents GroupBox33 As EasyZ4TC.DratefenGroupBox
    ''' <summary>
    ''' The same UI-thread timer type as Timer3 and Timer4; it raises no Tick until Enabled is set
    ''' to True or Start is called.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' A second set of menu item fields, separate objects from those declared with
    ''' FileToolStripMenuItem, so a change to Text or Enabled on one set does not reach the other.
    ''' </summary>
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As EasyZ4TC.DratefenTabPage
    Friend WithEvents TabPage6 As EasyZ4TC.DratefenTabPage
    Friend WithEvents TabPage5 As EasyZ4TC.DratefenTabPage
    Friend WithEvents TabPage7 As EasyZ4TC.DratefenTabPage
    Friend WithEvents DratefenGroupBoxProtocol As EasyZ4TC.DratefenGroupBox
    Friend WithEvents NumericUpDownModbusNewAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNewBaud As System.Windows.Forms.ComboBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As EasyZ4TC.DratefenTabPage
    Friend WithEvents cmbModbusCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents cmbModbusParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusBaud As System.Windows.Forms.ComboBox
    Friend WithEvents numModbusAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage33 As EasyZ4TC.DratefenTabPage
    Friend WithEvents picLedErroreADC As System.Windows.Forms.PictureBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents gbTestConf1 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ProgressBar's Value must stay between Minimum and Maximum, or setting it throws
    ''' ArgumentOutOfRangeException; this holds for pBar1, pBar2 and pBar3 as well.
    ''' </summary>
    Friend WithEvents pBarReading As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage29 As EasyZ4TC.DratefenTabPage
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSendStrum As System.Windows.Forms.Button
    Friend WithEvents btnChangeCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage28 As EasyZ4TC.DratefenTabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnLoadStrum As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents TabPage27 As EasyZ4TC.DratefenTabPage
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreConfig As System.Windows.Forms.PictureBox
    Friend WithEvents gbTestConf4 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents tbMisuraADC4 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbMisuraScalata4 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents tbTipoIng4 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents gbTestConf3 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents tbMisuraADC3 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents tbMisuraScalata3 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents tbTipoIng3 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents gbTestConf2 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents tbMisuraADC2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbMisuraScalata2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbTipoIng2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreOpen4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreOpen3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreOpen2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreOpen1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreOverflow4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreOverflow3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents picLedErroreOverflow2 As System.Windows.Forms.PictureBox
    Friend WithEvents DratefenGroupBox1 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents LabelBaud As System.Windows.Forms.Label
    Friend WithEvents LabelAddr As System.Windows.Forms.Label
    ''' <summary>
    ''' The ten picSwitchAddr fields, numbered 1 to 10, and their labelSwitchAddr labels are
    ''' separate variables, not an array, so code that walks them must name each one or look them up
    ''' by name.
    ''' </summary>
    Friend WithEvents picSwitchAddr3 As System.Windows.Forms.PictureBox
    Friend WithEvents labelSwitchAddr8 As System.Windows.Forms.Label
    Friend WithEvents picSwitchAddr2 As System.Windows.Forms.PictureBox
    Friend WithEvents picSwitchAddr9 As System.Windows.Forms.PictureBox
    Friend WithEvents picSwitchAddr1 As System.Windows.Forms.PictureBox
    Friend WithEvents labelSwitchAddr7 As System.Windows.Forms.Label
    Friend WithEvents picSwitchAddr10 As System.Windows.Forms.PictureBox
    Friend WithEvents picSwitchAddr4 As System.Windows.Forms.PictureBox
    Friend WithEvents labelSwitchAddr6 As System.Windows.Forms.Label
    Friend WithEvents picSwitchAddr5 As System.Windows.Forms.PictureBox
    Friend WithEvents labelSwitchAddr9 As System.Windows.Forms.Label
    Friend WithEvents picSwitchAddr6 As System.Windows.Forms.PictureBox
    Friend WithEvents labelSwitchAddr5 As System.Windows.Forms.Label
    Friend WithEvents picSwitchAddr7 As System.Windows.Forms.PictureBox
    Friend WithEvents labelSwitchAddr10 As System.Windows.Forms.Label
    Friend WithEvents picSwitchAddr8 As System.Windows.Forms.PictureBox
    Friend WithEvents labelSwitchAddr4 As System.Windows.Forms.Label
    Friend WithEvents labelSwitchAddr1 As System.Windows.Forms.Label
    Friend WithEvents labelSwitchAddr3 As System.Windows.Forms.Label
    Friend WithEvents labelSwitchAddr2 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox4 As EasyZ4TC.DratefenGroupBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFiltro4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFiltro3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFiltro2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFiltro1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label

    ''' <summary>
    ''' As a String field it holds a name, not a CultureInfo object, and it is Nothing until
    ''' assigned.
    ''' </summary>
    Private cult As String  'variabile per leggere il settaggio della Cultur Info
    ''' <summary>
    ''' Integer default is 0, so until assigned the form is in the 0 case named in the note beside
    ''' this field.
    ''' </summary>
    Private mode As Integer    '0 - Configurazione Offline, 1 - Configurazione Online
    ''' <summary>
    ''' False until assigned.
    ''' </summary>
    Private flag_test_configurazione As Boolean

    ''' <summary>
    ''' Public, so any code holding the form can change it. Sub New sets it to the user's
    ''' settings file.
    ''' </summary>
    Public inifile As String


    ''' <summary>
    ''' It is not declared WithEvents, so no Handles clause can target events of this field.
    ''' </summary>
    Private mCom As New clsSeriale
    ''' <summary>
    ''' It is not declared WithEvents, so no Handles clause can target events of this field.
    ''' </summary>
    Private mRtu As New clsModbus

    ''' <summary>
    ''' Declared with no size, so the array is Nothing until assigned or ReDim'd, and indexing it
    ''' earlier throws NullReferenceException. Its element type is TabPage, so it can hold the
    ''' EasyZ4TC tab page fields only if that type derives from TabPage.
    ''' </summary>
    Private tabs() As TabPage

    ''' <summary>
    ''' Starts at 0 when the form is created.
    ''' </summary>
    Private stato As Integer

    ''' <summary>
    ''' Unsized, so Nothing until filled; ricautIndCom starts at 0, which is a valid index here only
    ''' once this array holds at least one element.
    ''' </summary>
    Private ricautComs() As String
    Private ricautIndCom As Integer
    ''' <summary>
    ''' ricautBaud, ricautParity and ricautAddr are plain Integers starting at 0; nothing in their
    ''' declarations limits their range.
    ''' </summary>
    Private ricautBaud As Integer
    Private ricautParity As Integer
    Private ricautAddr As Integer

    ''' <summary>
    ''' Section and key names inside the configuration files (*.z4tc and default.z4tc).
    ''' </summary>
    Private sezMain As String = "CONFIGURATION"
    ''' <summary>
    ''' Each numbered key is its own field. Changing a key's text changes which entry is read from
    ''' or written to a configuration file, so files written with the old text no longer match.
    ''' </summary>
    Private KeyInputType1 As String = "INPUT TYPE 1"
    Private KeyInputType2 As String = "INPUT TYPE 2"
    Private KeyInputType3 As String = "INPUT TYPE 3"
    Private KeyInputType4 As String = "INPUT TYPE 4"
    ''' <summary>
    ''' FILTER 1 to FILTER 4 and INPUT TYPE 1 to INPUT TYPE 4 follow the same numbering, 1 to 4,
    ''' with a space before the digit.
    ''' </summary>
    Private KeyFilt1 As String = "FILTER 1"
    Private KeyFilt2 As String = "FILTER 2"
    Private KeyFilt3 As String = "FILTER 3"
    Private KeyFilt4 As String = "FILTER 4"
    ''' <summary>
    ''' The key text contains a space, so a lookup must use "CONVERSION SPEED" exactly as written,
    ''' not a form without the space.
    ''' </summary>
    Private KeySpeedConv As String = "CONVERSION SPEED"
    ''' <summary>
    ''' The five Modbus keys share the "MODBUS " prefix and sit in the same section as the others,
    ''' since sezMain is the only section name declared here.
    ''' </summary>
    Private keyModConfiguration As String = "MODBUS CONFIGURATION"
    Private keyModAddr As String = "MODBUS ADDRESS"
    Private keyModBaud As String = "MODBUS BAUD"
    Private keyModParity As String = "MODBUS PARITY"
    Private keyModResponse As String = "MODBUS RESPONSE"

    ''' <summary>
    ''' VALIs has no size here, so its length is kept apart in dimVALIS, which starts at 0; the two
    ''' can differ unless code that resizes the array updates dimVALIS as well.
    ''' </summary>
    Private VALIs() As Integer
    Private dimVALIS As Integer

    ''' <summary>
    ''' Nothing until assigned, so path joins that use it before then act on a Nothing string.
    ''' </summary>
    Private wkdir As String

    ''' <summary>
    ''' Fields, so they keep their values between calls. Each ra_values entry is
    ''' "baudIndex,parityIndex,min-max": 9600, 19200, 2400 and 38400 bps, no parity, addresses 1-15.
    ''' The Integers start at 0, and ra_newAddr starts False.
    ''' </summary>
    Private ra_values() As String = {"3,0,1-15", "4,0,1-15", "1,0,1-15", "5,0,1-15"}
    ''' <summary>
    ''' Index into ra_values; starting at 0 selects the first entry, and the valid range is 0 to
    ''' ra_values.Length - 1, which is 0 to 3 for the four entries given. Each entry spans addresses
    ''' 1 to 15 inclusive, 15 values, so the four entries together cover 4 × 15 = 60 pairs of
    ''' setting and address.
    ''' </summary>
    Private ra_index As Integer
    ''' <summary>
    ''' An entry such as "3,0,1-15" splits on commas into "3", "0" and "1-15", and its last part
    ''' splits on the hyphen into "1" and "15", the lower and upper ends of its address range.
    ''' </summary>
    Private ra_addr As Integer
    Private ra_addr_max As Integer
    ''' <summary>
    ''' ra_total and ra_tent are plain counters, both 0 when the form is created, so any code that
    ''' runs a fresh pass must reset them itself.
    ''' </summary>
    Private ra_total As Integer
    Private ra_tent As Integer
    Private ra_newAddr As Boolean
    ''' <summary>
    ''' A Boolean kept apart from mode, so the two can disagree unless code sets them together.
    ''' </summary>
    Private offline As Boolean
    ''' <summary>
    ''' Four separate Booleans numbered 1 to 4, all False until set; code that handles them by
    ''' number must name each field.
    ''' </summary>
    Private IN_Tensione1 As Boolean
    Private IN_Tensione2 As Boolean
    Private IN_Tensione3 As Boolean
    Private IN_Tensione4 As Boolean

    ''' <summary>
    ''' Starts at 0 when the form is created.
    ''' </summary>
    Private fw As Integer
End Class
