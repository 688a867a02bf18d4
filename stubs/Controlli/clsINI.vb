' Replacement of the outside library Controlli: INI text files ([SECTION], KEY=VALUE).
Public Class clsINI
    ''' <summary>The value of the key, or the default when the file, section or key is missing.</summary>
    Public Shared Function INI_LEGGI(file As String, section As String, key As String, [default] As String) As String
        If Not IO.File.Exists(file) Then Return [default]
        Dim sezione = ""
        For Each riga In IO.File.ReadAllLines(file)
            Dim r = riga.Trim()
            If r.StartsWith("[") AndAlso r.EndsWith("]") Then
                sezione = r.Substring(1, r.Length - 2).Trim()
            ElseIf String.Equals(sezione, section, StringComparison.OrdinalIgnoreCase) AndAlso r.Contains("=") Then
                If String.Equals(r.Substring(0, r.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return r.Substring(r.IndexOf("="c) + 1).Trim()
                End If
            End If
        Next
        Return [default]
    End Function

    ''' <summary>Writes the key, creating the folder, the file and the section when missing.</summary>
    Public Shared Sub INI_SCRIVI(file As String, section As String, key As String, value As String)
        Dim cartella = IO.Path.GetDirectoryName(IO.Path.GetFullPath(file))
        IO.Directory.CreateDirectory(cartella)
        Dim righe As New List(Of String)
        If IO.File.Exists(file) Then righe.AddRange(IO.File.ReadAllLines(file))
        Dim sezione = ""
        Dim fineSezione = -1
        For i = 0 To righe.Count - 1
            Dim r = righe(i).Trim()
            If r.StartsWith("[") AndAlso r.EndsWith("]") Then
                sezione = r.Substring(1, r.Length - 2).Trim()
                If String.Equals(sezione, section, StringComparison.OrdinalIgnoreCase) Then fineSezione = i + 1
            ElseIf String.Equals(sezione, section, StringComparison.OrdinalIgnoreCase) AndAlso r.Contains("=") Then
                If String.Equals(r.Substring(0, r.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    righe(i) = key & "=" & value
                    IO.File.WriteAllLines(file, righe)
                    Return
                End If
                fineSezione = i + 1
            End If
        Next
        If fineSezione < 0 Then
            righe.Add("[" & section & "]")
            fineSezione = righe.Count
        End If
        righe.Insert(fineSezione, key & "=" & value)
        IO.File.WriteAllLines(file, righe)
    End Sub
End Class
