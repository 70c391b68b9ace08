Namespace Ini

    ''' <summary>
    ''' Liest und schreibt INI-Dateien als Text: Sektionen "[Name]" mit Zeilen "Schlüssel=Wert".
    ''' </summary>
    Public Class INIDatei

        ''' <summary>
        ''' Setzt Schlüssel=Wert in [Sektion]. Datei, Sektion und Schlüssel werden angelegt, wo sie
        ''' fehlen; der Rest der Datei bleibt.
        ''' </summary>
        Public Sub IniWrite(ByVal strDatei As String, ByVal strSektion As String, ByVal strSchluessel As String, ByVal strWert As String)
            Dim lstZeilen As List(Of String) = Zeilen(strDatei)
            Dim intSektion As Integer = SektionIndex(lstZeilen, strSektion)
            Dim intEnde As Integer

            If intSektion < 0 Then
                lstZeilen.Add("[" & strSektion & "]")
                intSektion = lstZeilen.Count - 1
            End If

            Dim intZeile As Integer = SchluesselIndex(lstZeilen, intSektion, strSchluessel, intEnde)

            If intZeile < 0 Then
                lstZeilen.Insert(intEnde, strSchluessel & "=" & strWert)
            Else
                lstZeilen(intZeile) = strSchluessel & "=" & strWert
            End If

            IO.File.WriteAllLines(strDatei, lstZeilen)
        End Sub

        ''' <summary>
        ''' Wert des Schlüssels in [Sektion], oder strStandard, wo Datei, Sektion oder Schlüssel
        ''' fehlen. Wie ein Puffer der Größe intGroesse fasst das Ergebnis intGroesse - 1 Zeichen.
        ''' </summary>
        Public Function IniRead(ByVal strDatei As String, ByVal strSektion As String, ByVal strSchluessel As String, ByVal strStandard As String, ByVal intGroesse As Integer) As String
            Dim lstZeilen As List(Of String) = Zeilen(strDatei)
            Dim intSektion As Integer = SektionIndex(lstZeilen, strSektion)
            Dim intEnde As Integer

            If intSektion < 0 Then Return strStandard

            Dim intZeile As Integer = SchluesselIndex(lstZeilen, intSektion, strSchluessel, intEnde)

            If intZeile < 0 Then Return strStandard

            Dim strWert As String = lstZeilen(intZeile).Substring(lstZeilen(intZeile).IndexOf("=") + 1).Trim()

            If strWert.Length >= intGroesse Then strWert = strWert.Substring(0, intGroesse - 1)

            Return strWert
        End Function

        ''' <summary>
        ''' Anzahl der Sektionen der Datei.
        ''' </summary>
        Public Function IniSectionCount(ByVal strDatei As String) As Integer
            Return Zeilen(strDatei).Where(Function(s) s.Trim().StartsWith("[")).Count()
        End Function

        Private Function Zeilen(ByVal strDatei As String) As List(Of String)
            If IO.File.Exists(strDatei) Then
                Return New List(Of String)(IO.File.ReadAllLines(strDatei))
            End If

            Return New List(Of String)
        End Function

        Private Function SektionIndex(ByVal lstZeilen As List(Of String), ByVal strSektion As String) As Integer
            Return lstZeilen.FindIndex(Function(s) s.Trim() = "[" & strSektion & "]")
        End Function

        ''' <summary>
        ''' Zeile des Schlüssels in der Sektion ab Zeile intSektion, oder -1. intEnde ist die Zeile
        ''' hinter der Sektion.
        ''' </summary>
        Private Function SchluesselIndex(ByVal lstZeilen As List(Of String), ByVal intSektion As Integer, ByVal strSchluessel As String, ByRef intEnde As Integer) As Integer
            intEnde = intSektion + 1

            Do While intEnde < lstZeilen.Count AndAlso Not lstZeilen(intEnde).Trim().StartsWith("[")
                If lstZeilen(intEnde).Split("="c)(0).Trim() = strSchluessel Then Return intEnde
                intEnde = intEnde + 1
            Loop

            Return -1
        End Function

    End Class

End Namespace
