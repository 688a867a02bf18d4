''' <summary>
''' Collegamento analogico: sorgente e destinazione come clsDigitale (senza bit), tipo del dato
''' (0 U16, 1 U32, 2 S16, 3 S32), scala (inizio e fine ingresso, inizio e fine uscita), valore e
''' modo di fault scelti in frmScala.
''' </summary>
Public Class clsAnalogica
    Public tipo As Integer
    Public srgDispositivo As Integer
    Public srgNome As String = ""
    Public srgMBtype As Integer
    Public srgMBaddr As Integer
    Public srgMBreg As Integer
    Public dstDispositivo As Integer
    Public dstNome As String = ""
    Public dstMBtype As Integer
    Public dstMBaddr As Integer
    Public dstMBreg As Integer
    Public scala(3) As Long
    Public fault As Long
    Public faultMode As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal srg As frmINOUT, ByVal dst As frmINOUT, ByVal s As frmScala)
        If srg IsNot Nothing Then
            srgDispositivo = srg.cmbTipoDispositivo.SelectedIndex
            srgNome = srg.txtNome.Text
            srgMBtype = srg.cmbMBreqTipo.SelectedIndex
            srgMBaddr = srg.numMBaddr.Value
            srgMBreg = srg.numMBreg.Value - 1
        End If
        If dst IsNot Nothing Then
            dstDispositivo = dst.cmbTipoDispositivo.SelectedIndex
            dstNome = dst.txtNome.Text
            dstMBtype = dst.cmbMBreqTipo.SelectedIndex
            dstMBaddr = dst.numMBaddr.Value
            dstMBreg = dst.numMBreg.Value - 1
        End If
        If s IsNot Nothing Then
            tipo = s.cmbAnaSize.SelectedIndex
            scala(0) = s.numIngressoInizioScala.Value
            scala(1) = s.numIngressoFineScala.Value
            scala(2) = s.numUscitaInizioScala.Value
            scala(3) = s.numUscitaFineScala.Value
            fault = s.numFault.Value
            faultMode = s.cmbFaultMode.SelectedIndex
        End If
    End Sub
End Class
