''' <summary>
''' Collegamento digitale: sorgente e destinazione (dispositivo, nome, tipo, indirizzo, registro e
''' bit Modbus a base 0) e la logica (invert, fault) scelta in frmDigitale.
''' </summary>
Public Class clsDigitale
    Public tipo As Integer
    Public srgDispositivo As Integer
    Public srgNome As String = ""
    Public srgMBtype As Integer
    Public srgMBaddr As Integer
    Public srgMBreg As Integer
    Public srgMBbit As Integer
    Public dstDispositivo As Integer
    Public dstNome As String = ""
    Public dstMBtype As Integer
    Public dstMBaddr As Integer
    Public dstMBreg As Integer
    Public dstMBbit As Integer
    Public invert As Integer
    Public fault As Integer

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Any of the three forms may be Nothing; the fields it would fill then keep their defaults, 0
    ''' for numbers and an empty name, so a link can be built from only the parts at hand.
    ''' </summary>
    Public Sub New(ByVal srg As frmINOUT, ByVal dst As frmINOUT, ByVal logica As frmDigitale)
        If srg IsNot Nothing Then
            srgDispositivo = srg.cmbTipoDispositivo.SelectedIndex
            srgNome = srg.txtNome.Text
            srgMBtype = srg.cmbMBreqTipo.SelectedIndex
            ' The Modbus address is copied as shown, but register and bit lose 1. A form showing
            ' register 5, bit 3 is stored as 4 and 2.
            srgMBaddr = srg.numMBaddr.Value
            srgMBreg = srg.numMBreg.Value - 1
            srgMBbit = srg.numMBbit.Value - 1
        End If
        If dst IsNot Nothing Then
            dstDispositivo = dst.cmbTipoDispositivo.SelectedIndex
            dstNome = dst.txtNome.Text
            dstMBtype = dst.cmbMBreqTipo.SelectedIndex
            dstMBaddr = dst.numMBaddr.Value
            dstMBreg = dst.numMBreg.Value - 1
            dstMBbit = dst.numMBbit.Value - 1
        End If
        If logica IsNot Nothing Then
            ' Invert is stored as 0 or 1. frmDigitale.init turns any nonzero value back into a
            ' checked box and the fault index back into the combo selection.
            invert = IIf(logica.chkInvert.Checked, 1, 0)
            fault = logica.cmbFault.SelectedIndex
        End If
    End Sub
End Class
