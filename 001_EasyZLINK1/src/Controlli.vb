' Focus-aware TextBox subclasses and thin subclasses of other WinForms controls. Both TextBox
' subclasses catch focus window messages in WndProc before passing them to the base control: one
' repaints the background, the other raises public flags that the class itself never clears.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System
Imports System.Runtime.InteropServices
'TextBox senza lo sfondo azzurrino
Class NoTabTextBox
    Inherits TextBox
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Focus messages are handled here and then passed to the base TextBox, like every other
        ' message.
        Const WM_SETFOCUS As Integer = &H7
        Const WM_KILLFOCUS As Integer = &H8
        Select Case m.Msg
            Case WM_SETFOCUS
                OnMyEnter()
                MyBase.WndProc(m)
            Case WM_KILLFOCUS
                OnMyLeave()
                MyBase.WndProc(m)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    ''' <summary>
    ''' Both handlers set the same system Window color, so the background stays unchanged whether or
    ''' not the box has focus.
    ''' </summary>
    Private Sub OnMyEnter()
        Me.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Private Sub OnMyLeave()
        Me.BackColor = System.Drawing.SystemColors.Window
    End Sub
End Class
Class TextBoxGotFocusLostFocus
    Inherits TextBox
    ''' <summary>
    ''' Set to True on each WM_SETFOCUS and left True until outside code clears it.
    ''' </summary>
    Public NewFocus As Boolean
    ''' <summary>
    ''' Shadows the inherited LostFocus event with a Boolean, so code typed as this class sees only
    ''' the flag.
    ''' </summary>
    Public Shadows LostFocus As Boolean
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_SETFOCUS As Integer = &H7
        Const WM_KILLFOCUS As Integer = &H8
        Select Case m.Msg
            Case WM_SETFOCUS
                OnMyEnter()
                MyBase.WndProc(m)
            Case WM_KILLFOCUS
                OnMyLeave()
                MyBase.WndProc(m)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    Private Sub OnMyEnter()
        NewFocus = True
    End Sub
    Private Sub OnMyLeave()
        LostFocus = True
    End Sub
End Class

Class NumericUpDown_new
    Inherits NumericUpDown
    Dim _value As Decimal
    Shadows Property Value() As Decimal
        Get
          Return MyBase.Value
        End Get
        Set(ByVal value As Decimal)
            ' Assigning the current value again skips the base setter; different values go to the
            ' base, which enforces Minimum and Maximum.
            If Me.Value <> value Then
                MyBase.Value = value
            End If
        End Set
    End Property
End Class

Class DratefenTabPage
    Inherits TabPage
    ''' <summary>
    ''' These parameterless methods have empty bodies.
    ''' </summary>
    Overloads Sub Enter() 'TIPO Control
    End Sub
    Overloads Sub GotFocus()
    End Sub
    Overloads Sub leave()
    End Sub
    Overloads Sub LostFocus()
    End Sub
End Class

Class DratefenGroupBox
    Inherits GroupBox
End Class

Class DratefenTrackBar
    Inherits TrackBar
End Class

Class DratefenTabControl
    Inherits TabControl
End Class
