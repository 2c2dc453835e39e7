' Fills the client form's drop-down lists with fixed code/description pairs and provides a private
' helper that turns HTML markup into plain text. CaricaCombo overrides the inherited version: it
' runs the base loading first and then builds one two-column in-memory table per list, binding the
' string "cod" column as the value and "val" as the shown text. StripHTML is a long chain of
' string and regex replacements in which each stage relies on the one before it, first normalising
' whitespace and tag spellings, then dropping whole blocks, mapping layout tags to tabs and CRs,
' removing the remaining tags and finally squeezing runs of breaks and tabs. Both methods hand any
' exception to GestErr together with the form instance.
Imports SytaVan.CLN__STD

Partial Public Class FRO__CLIE
    Inherits FRM__CLIE

#Region " Parametri Maschera"

#End Region
#Region " Variabili Maschera"

#End Region
#Region " Colori e Font Textbox Obbligatorie e non Modificabili"

#End Region
#Region " Metodi Maschera"
    ''' <summary>
    ''' Runs the base list loading before the class-specific lists, so a list filled here keeps this
    ''' data source even if the base also touched it.
    ''' </summary>
    Public Overrides Sub CaricaCombo()

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Gestione combobox PER LA CLASSE
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        MyBase.CaricaCombo()

        ' The base call sits outside this block, so its exceptions are not routed to GestErr here.
        Try
            Dim dtTipoDestinazione As New DataTable
            dtTipoDestinazione.Columns.Add("cod", GetType(System.String))
            dtTipoDestinazione.Columns.Add("val", GetType(System.String))
            ' The "cod" column is typed String, so the integer codes passed here are stored as
            ' text and the selected value reads back as, for example, "6" for the export row, not
            ' as a number. Code 0 with a blank text is the empty choice.
            dtTipoDestinazione.Rows.Add(0, " ")
            dtTipoDestinazione.Rows.Add(1, "Deposito fiscale (articolo 17 comma 1.a.i della Direttiva)")
            dtTipoDestinazione.Rows.Add(2, "Destinatario registrato (articolo 17 comma 1.a.ii della Direttiva)")
            dtTipoDestinazione.Rows.Add(3, "Destinatario registrato temporaneamente (articolo 17 comma 1.a.ii e articolo 19 della Direttiva)")
            dtTipoDestinazione.Rows.Add(4, "Consegna diretta (articolo 17 comma 2 della Direttiva)")
            dtTipoDestinazione.Rows.Add(5, "Destinatario esentato (articolo 17 comma 1.a.iv della Direttiva)")
            dtTipoDestinazione.Rows.Add(6, "Esportazione (articolo 17 comma 1.a.iii della Direttiva)")
            ' Codes run 0 to 6 and then 8, so no row carries code 7.
            dtTipoDestinazione.Rows.Add(8, "Destinazione ignota (articolo 22 della Direttiva)")
            dtTipoDestinazione.AcceptChanges()

            ' Binding the table gives the combo its rows; ValueMember "cod" is what code reading
            ' the selected value gets, while DisplayMember "val" is only what the user sees.
            cbAn_hhtipodestinazione.DataSource = dtTipoDestinazione
            cbAn_hhtipodestinazione.ValueMember = "cod"
            cbAn_hhtipodestinazione.DisplayMember = "val"


            ' Holds only the empty choice and one real entry with code "1".
            Dim dtTipoMessaggio As New DataTable
            dtTipoMessaggio.Columns.Add("cod", GetType(System.String))
            dtTipoMessaggio.Columns.Add("val", GetType(System.String))
            dtTipoMessaggio.Rows.Add(0, " ")
            dtTipoMessaggio.Rows.Add(1, "Presentazione standard")
            dtTipoMessaggio.AcceptChanges()

            cbAn_hhtipomessaggio.DataSource = dtTipoMessaggio
            cbAn_hhtipomessaggio.ValueMember = "cod"
            cbAn_hhtipomessaggio.DisplayMember = "val"


            Dim dtChiusura As New DataTable
            dtChiusura.Columns.Add("cod", GetType(System.String))
            dtChiusura.Columns.Add("val", GetType(System.String))
            ' Here the empty choice's code is a single space rather than "0", unlike the two lists
            ' above, so code that checks for "no closure" on these combos must compare with " ".
            dtChiusura.Rows.Add(" ", " ")
            dtChiusura.Rows.Add("T", "Tutto il giorno")
            dtChiusura.Rows.Add("M", "Mattino")
            dtChiusura.Rows.Add("P", "Pomeriggio")
            dtChiusura.AcceptChanges()

            ' The five weekday combos share the one dtChiusura instance, so any change to its rows
            ' appears in all of them.
            cbAn_hhchiusolun.DataSource = dtChiusura
            cbAn_hhchiusolun.ValueMember = "cod"
            cbAn_hhchiusolun.DisplayMember = "val"
            cbAn_hhchiusomar.DataSource = dtChiusura
            cbAn_hhchiusomar.ValueMember = "cod"
            cbAn_hhchiusomar.DisplayMember = "val"
            cbAn_hhchiusomer.DataSource = dtChiusura
            cbAn_hhchiusomer.ValueMember = "cod"
            cbAn_hhchiusomer.DisplayMember = "val"
            cbAn_hhchiusogio.DataSource = dtChiusura
            cbAn_hhchiusogio.ValueMember = "cod"
            cbAn_hhchiusogio.DisplayMember = "val"
            cbAn_hhchiusoven.DataSource = dtChiusura
            cbAn_hhchiusoven.ValueMember = "cod"
            cbAn_hhchiusoven.DisplayMember = "val"

            ' The "Nessuna" row again uses a single-space code, while the real options are the
            ' digit strings "0" to "4".
            Dim dtConsegnaTassativa As New DataTable
            dtConsegnaTassativa.Columns.Add("cod", GetType(System.String))
            dtConsegnaTassativa.Columns.Add("val", GetType(System.String))
            dtConsegnaTassativa.Rows.Add(" ", "Nessuna")
            dtConsegnaTassativa.Rows.Add("0", "Consegna tassativa entro il")
            dtConsegnaTassativa.Rows.Add("1", "Consegna tassativa solo il")
            dtConsegnaTassativa.Rows.Add("2", "Scarico prenotato il")
            dtConsegnaTassativa.Rows.Add("3", "Consegna tassativa per il")
            dtConsegnaTassativa.Rows.Add("4", "Consegna tassativa dopo il")
            dtConsegnaTassativa.AcceptChanges()

            cbAn_hhtipoconstass.DataSource = dtConsegnaTassativa
            cbAn_hhtipoconstass.ValueMember = "cod"
            cbAn_hhtipoconstass.DisplayMember = "val"

            ' Codes are single characters shown in insertion order, so "Y" follows "Z" and "6"
            ' comes last in the list.
            Dim dtDisposizioni As New DataTable
            dtDisposizioni.Columns.Add("cod", GetType(System.String))
            dtDisposizioni.Columns.Add("val", GetType(System.String))
            dtDisposizioni.Rows.Add(" ", "Nessuna")
            dtDisposizioni.Rows.Add("B", "Non sbancalare")
            dtDisposizioni.Rows.Add("C", "Merce su bancali")
            dtDisposizioni.Rows.Add("E", "Espresso")
            dtDisposizioni.Rows.Add("F", "Fermo deposito")
            dtDisposizioni.Rows.Add("N", "Non sovrapporre")
            dtDisposizioni.Rows.Add("R", "A.D.R.")
            dtDisposizioni.Rows.Add("S", "Special")
            dtDisposizioni.Rows.Add("U", "Urgente")
            dtDisposizioni.Rows.Add("X", "Consegna con sponda")
            dtDisposizioni.Rows.Add("Z", "Consegna al piano")
            dtDisposizioni.Rows.Add("Y", "Cons.mezzo apertura laterale")
            dtDisposizioni.Rows.Add("6", "Facchinaggio autorizzato")
            dtDisposizioni.AcceptChanges()

            cbAn_hhdisposizioni.DataSource = dtDisposizioni
            cbAn_hhdisposizioni.ValueMember = "cod"
            cbAn_hhdisposizioni.DisplayMember = "val"

            ' Codes here are two-character strings; the "Nessuno" row keeps the single-space code
            ' used by the other lists.
            Dim dtServiziAccessori As New DataTable
            dtServiziAccessori.Columns.Add("cod", GetType(System.String))
            dtServiziAccessori.Columns.Add("val", GetType(System.String))
            dtServiziAccessori.Rows.Add(" ", "Nessuno")
            dtServiziAccessori.Rows.Add("28", "Fragile")
            dtServiziAccessori.Rows.Add("65", "Consegna con transpallet")
            dtServiziAccessori.Rows.Add("B6", "Alla consegna ritira merce")
            dtServiziAccessori.Rows.Add("B8", "Consegna con furgone")
            dtServiziAccessori.Rows.Add("RK", "Consegna con mezzo piccolo")
            dtServiziAccessori.Rows.Add("A3", "Fare facchinaggio")
            dtServiziAccessori.Rows.Add("A6", "Consegna al piano")
            dtServiziAccessori.AcceptChanges()

            cbAn_hhserviziaccessori.DataSource = dtServiziAccessori
            cbAn_hhserviziaccessori.ValueMember = "cod"
            cbAn_hhserviziaccessori.DisplayMember = "val"

            ' This list has no blank row, so every entry carries one of the codes "N", "E" or "O".
            Dim dtinviomailtrck As New DataTable
            dtinviomailtrck.Columns.Add("cod", GetType(System.String))
            dtinviomailtrck.Columns.Add("val", GetType(System.String))
            dtinviomailtrck.Rows.Add("N", "No")
            dtinviomailtrck.Rows.Add("E", "Utilizza mail cliente")
            dtinviomailtrck.Rows.Add("O", "Utilizza mail ruolo TRCK")
            dtinviomailtrck.AcceptChanges()

            cbAn_hhinviomailtracking.DataSource = dtinviomailtrck
            cbAn_hhinviomailtracking.ValueMember = "cod"
            cbAn_hhinviomailtracking.DisplayMember = "val"

        Catch ex As Exception
            ' Covers building and binding of every list above; a failure partway leaves the lists
            ' bound so far in place and the rest unbound.
            GestErr(ex, Me, "")
        End Try


    End Sub
    ''' <summary>
    ''' Turns an HTML string into plain text by running regex and string replacements in a fixed
    ''' order; on any exception it reports the error and returns the input unchanged.
    ''' </summary>
    Private Function StripHTML(ByVal source As String) As String
        Try
            Dim result As String

            ' Remove HTML Development formatting
            ' Replace line breaks with space
            ' because browsers inserts space
            result = source.Replace(Chr(13), " ")
            ' Replace line breaks with space
            ' because browsers inserts space
            result = result.Replace(Chr(10), " ")
            ' Remove step-formatting
            result = result.Replace(vbTab, String.Empty)
            ' Remove repeating spaces because browsers ignore them
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                                                                  "( )+", " ")

            ' Remove the header (prepare first by clearing attributes)
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*head([^>])*>", "<head>", _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Rewrites closing head tags with inner spaces, such as "< / head >", to "</head>" so
            ' the removal pattern below finds them.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(<( )*(/)( )*head( )*>)", "</head>", _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' The greedy ".*" spans from the first "<head>" to the last "</head>". Line feeds were
            ' replaced with spaces earlier, which matters because "." does not match a line feed,
            ' so a header spread over several lines is still removed.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(<head>).*(</head>)", String.Empty, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' remove all scripts (prepare first by clearing attributes)
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*script([^>])*>", "<script>", _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Normalises closing script tags the same way as for head.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(<( )*(/)( )*script( )*>)", "</script>", _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' The lazy ".*?" removes each script block on its own, so
            ' "<script>a</script>text<script>b</script>" keeps "text".
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(<script>).*?(</script>)", String.Empty, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' remove all styles (prepare first by clearing attributes)
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*style([^>])*>", "<style>", _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Same closing-tag normalisation for style.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(<( )*(/)( )*style( )*>)", "</style>", _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Lazy match again, removing each style block separately.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(<style>).*?(</style>)", String.Empty, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' insert tabs in spaces of <td> tags
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*td([^>])*>", vbTab, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' insert line breaks in places of <BR> and <LI> tags
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*br( )*>", vbCr, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Only the bare tag with optional spaces matches here; "<li class=x>" does not, and it
            ' is later dropped by the generic tag removal.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*li( )*>", vbCr, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' insert line paragraphs (double line breaks) in place
            ' if <P>, <DIV> and <TR> tags
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*div([^>])*>", vbCr & vbCr, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Matches any opening tag whose name starts with "tr", attributes included, and
            ' replaces it with two CRs.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*tr([^>])*>", vbCr & vbCr, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Matches any opening tag whose name starts with "p", so "<pre>" also becomes two CRs;
            ' closing tags such as "</p>" are left for the next step.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<( )*p([^>])*>", vbCr & vbCr, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Remove remaining tags like <A>, <IMG>...
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<[^>]*>", String.Empty, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' replace special characters:
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     " ", " ", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' The character replacements below run after tag removal, so the "<" and ">" they
            ' produce are not stripped as tags.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "•", " * ", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Maps this single-angle character to a plain "<" in the text.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "‹", "<", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Maps this single-angle character to a plain ">".
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "›", ">", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' The trademark sign becomes "(tm)" as plain text.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "™", "(tm)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Regex.Replace with identical pattern and replacement leaves the text as it is.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "/", "/", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Also an identical replacement; the text is unchanged by this step.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "<", "<", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Also an identical replacement, so no change results.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     ">", ">", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "©", "(c)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' The registered sign becomes "(r)".
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "®", "(r)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Remove all others
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "&(.{2,6});", String.Empty, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' make line breaking consistent
            result = result.Replace(Chr(10), Chr(13))

            ' Remove extra line breaks and tabs:
            ' replace over 2 breaks with 2 and over 4 tabs with 4. 
            ' Prepare first to remove any whitespaces in between
            ' the escaped characters and remove redundant tabs in between line breaks
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(" & Chr(13) & ")( )+(" & Chr(13) & ")", _
                     Chr(13) & Chr(13), _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Joins two tabs separated only by spaces, for example tab, two spaces, tab becomes
            ' two tabs.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(" & vbTab & ")( )+(" & vbTab & ")", _
                     vbTab & vbTab, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Drops spaces between a tab and a following line break.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(" & vbTab & ")( )+(" & Chr(13) & ")", _
                     vbTab & Chr(13), _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Drops spaces between a line break and a following tab.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(" & Chr(13) & ")( )+(" & vbTab & ")", _
                     Chr(13) & vbTab, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' A line holding only tabs is emptied, so CR, tab, tab, CR becomes two CRs.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(" & Chr(13) & ")(" & vbTab & ")+(" & Chr(13) & ")", _
                     Chr(13) & Chr(13), _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Any run of tabs right after a line break shrinks to one tab, for example CR and
            ' three tabs become CR and one tab.
            result = System.Text.RegularExpressions.Regex.Replace(result, _
                     "(" & Chr(13) & ")(" & vbTab & ")+", _
                     Chr(13) & vbTab, _
                     System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            ' Replacement target string for line breaks
            Dim breaks As String = Chr(13) & Chr(13) & Chr(13)
            ' Initial replacement target string for tabs
            Dim tabs As String = vbTab & vbTab & vbTab & vbTab & vbTab
            ' Each pass turns every three CRs into two, so longer runs shrink pass by pass down to two,
            ' and turns runs of tabs of the current target length into four tabs, then lengthens the
            ' tab target by one. For example, seven CRs become five, four, three, then two. The loop
            ' bound is read once at entry, so the loop does not get shorter as result shrinks.
            For index As Integer = 0 To result.Length - 1
                ' Turns every three CRs into two on each pass; the surrounding loop repeats this
                ' until longer runs are down to two.
                result = result.Replace(breaks, Chr(13) & Chr(13))
                ' Replaces runs of tabs of the current target length with four tabs; since the
                ' target starts at five and grows by one per pass, longer runs are handled on
                ' later passes.
                result = result.Replace(tabs, vbTab & vbTab & vbTab & vbTab)
                ' Lengthens the tab target so the next pass handles runs one tab longer.
                tabs = tabs & vbTab
            Next

            ' Returns the processed text; it keeps at most two consecutive CRs.
            Return result
        Catch ex As Exception
            ' Called through the module name here, while CaricaCombo uses the imported GestErr
            ' directly; both reach the same routine.
            CLN__STD.GestErr(ex, Me, "")
            ' On failure the caller gets back the original HTML, not a partly processed string.
            Return source
        End Try

    End Function

#End Region
#Region " Metodi GridView Righe"

#End Region
#Region " Eventi GridView Righe"

#End Region
End Class
