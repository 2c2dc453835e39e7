Public Module Estensioni

    ''' <summary>
    ''' Converte una variabile da decimal a stringa formato XML
    ''' </summary>
    Public Function ToXMLDecimal(ByVal pValore As Decimal) As String
        Dim lValore As String = ""

        ' Formats in it-IT, where "." groups thousands and "," marks decimals, then swaps
        ' them to XML form and rounds to two places. Example: 1234.5 gives "1.234,50", then
        ' "1234.50".
        lValore = pValore.ToString("N2", New System.Globalization.CultureInfo("it-IT"))
        lValore = lValore.Replace(".", "")
        lValore = lValore.Replace(",", ".")

        Return lValore
    End Function

    ''' <summary>
    ''' Converte una variabile DateTime in una stringa formato XML
    ''' </summary>
    Public Function ToXMLData(ByVal pValore As DateTime) As String
        Dim lValore As String = ""

        lValore = pValore.ToString("yyyy-MM-dd")

        Return lValore
    End Function

    ''' <summary>
    ''' Restituisce una stringa test cod per il cristal report
    ''' </summary>
    ''' <param name="pStringa">Stringa da convertire</param>
    Public Function ToCrystalString(ByVal pStringa As String) As String
        'converte lo stringa eliminando i caratteri speciali
        Dim lStringa As String = pStringa.Replace("à", "a").Replace("è", "e").Replace("ò", "o").Replace("ù", "u").Replace("ì", "i").Replace("é", "e")
        ' Only the listed lowercase letters are mapped; accented capitals pass through
        ' unchanged.
        lStringa = lStringa.Replace("°", " ").Replace("ç", "c")
        ' Quotes are doubled and the result wrapped, so l'arco becomes 'l''arco'.
        lStringa = lStringa.Replace("'", "''")

        lStringa = String.Format("'{0}'", lStringa)

        Return lStringa
    End Function

End Module
