' Stand-in for the IniFileLibrary package, which can't be had here: IniFile reads a real INI file
' (sections, keys, a default when a key is absent), with only the members the program calls.
Namespace IniFileLibrary

    Public Class IniFile

        Private ReadOnly values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal path As String)
            If Not System.IO.File.Exists(path) Then
                path = path.Replace("\", "/")
                If Not System.IO.File.Exists(path) Then Return
            End If
            Dim section As String = ""
            For Each rawLine As String In System.IO.File.ReadAllLines(path)
                Dim line As String = rawLine.Trim()
                If line = "" OrElse line.StartsWith(";") OrElse line.StartsWith("#") Then Continue For
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    section = line.Substring(1, line.Length - 2).Trim()
                Else
                    Dim eq As Integer = line.IndexOf("="c)
                    If eq > 0 Then
                        values(section & ControlChars.NullChar & line.Substring(0, eq).Trim()) = line.Substring(eq + 1).Trim()
                    End If
                End If
            Next
        End Sub

        Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
            Dim found As String = Nothing
            If values.TryGetValue(section & ControlChars.NullChar & key, found) Then Return found
            Return defaultValue
        End Function

    End Class

End Namespace
