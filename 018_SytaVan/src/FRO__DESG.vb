' Adds excise-code verification, shipper closing days, delivery instructions and tracking-mail
' options to the destination form that this partial class extends. InitControls sets labels,
' lengths and value ranges, and fills each combo from a small in-memory code/label table.
' Bindcontrols ties every added control to a DESTDIV column and rebinds the form to dcDesg.
' cmdSeed_Click downloads a page for the typed excise code, reduces it to text with StripHTML,
' shows it, and sets the verification flag and date from that text.
Imports SytaVan.CLN__STD
Imports DevExpress.XtraEditors
Imports System.Text.RegularExpressions
Imports System.IO

Partial Public Class FRO__DESG
  Inherits SytaVan.FRM__DESG

  ''' <summary>
  ''' Calls the base setup first, then wraps its own work in the InitControlsBeginEndInit False/True
  ''' pair; the closing call sits after the Try, so it still runs when an error has been passed to
  ''' GestErr.
  ''' </summary>
  Public Overrides Sub InitControls()
    MyBase.InitControls()

    InitControlsBeginEndInit(Me, False)
    Try
      With Me
        ' Checkboxes store "S" when checked and "N" when not; the date editor accepts only
        ' 01/01/1900 to 31/12/2099, and the numeric arguments on the text editors are their
        ' lengths, for example 4 characters for an HHMM time.
        ckDd_hhaccisaver.NTSSetParam(oMenu, "Accisa verificata", "S", "N")
        edDd_hhaccisa.NTSSetParam(oMenu, "Codice accisa", 20, True)
        edDd_hhaccisadata.NTSSetParam(oMenu, "Data verifica accisa", True, "D", NTSCDate("01/01/1900"), NTSCDate("31/12/2099"))
        cbDd_hhchiusolun.NTSSetParam("Chiusura lunedì")
        cbDd_hhchiusomar.NTSSetParam("Chiusura martedì")
        cbDd_hhchiusomer.NTSSetParam("Chiusura mercoledì")
        cbDd_hhchiusogio.NTSSetParam("Chiusura giovedì")
        cbDd_hhchiusoven.NTSSetParam("Chiusura venerdì")
        cbDd_hhtipoconstass.NTSSetParam("Consegna tassativa")
        edDd_hhpreavviso.NTSSetParam(oMenu, "Telefono per preavviso", 15, True)
        edDd_hhoramattino1.NTSSetParam(oMenu, "Apertura mattino dalle ore (HHMM)", 4, True)
        edDd_hhoramattino2.NTSSetParam(oMenu, "Apertura mattino dalle ore (HHMM)", 4, True)
        edDd_hhorapomeriggio1.NTSSetParam(oMenu, "Apertura pomeriggio dalle ore (HHMM)", 4, True)
        edDd_hhorapomeriggio2.NTSSetParam(oMenu, "Apertura pomeriggio dalle ore (HHMM)", 4, True)
        ckDd_hhconsegnacantina.NTSSetParam(oMenu, "Consegna in cantina", "S", "N")
        cbDd_hhdisposizioni.NTSSetParam("Disposizioni")
        cbDd_hhserviziaccessori.NTSSetParam("Servizi accessori")
        cbDd_hhinviomailtracking.NTSSetParam("Servizi accessori")
      End With

      ' One table is shared as the data source of all five weekday closing combos, so any change
      ' to its rows shows in all of them; the code " " with an empty label is the choice for no
      ' closure on that day.
      Dim dtChiusSpedizioniere As New DataTable
      dtChiusSpedizioniere.Columns.Add("cod", GetType(String))
      dtChiusSpedizioniere.Columns.Add("val", GetType(String))

      dtChiusSpedizioniere.Rows.Add(New Object() {" ", ""})
      dtChiusSpedizioniere.Rows.Add(New Object() {"T", "Tutto il giorno"})
      dtChiusSpedizioniere.Rows.Add(New Object() {"M", "Mattino"})
      dtChiusSpedizioniere.Rows.Add(New Object() {"P", "Pomeriggio"})
      dtChiusSpedizioniere.AcceptChanges()
      cbDd_hhchiusolun.DataSource = dtChiusSpedizioniere
      cbDd_hhchiusolun.ValueMember = "cod"
      cbDd_hhchiusolun.DisplayMember = "val"
      cbDd_hhchiusomar.DataSource = dtChiusSpedizioniere
      cbDd_hhchiusomar.ValueMember = "cod"
      cbDd_hhchiusomar.DisplayMember = "val"
      cbDd_hhchiusomer.DataSource = dtChiusSpedizioniere
      cbDd_hhchiusomer.ValueMember = "cod"
      cbDd_hhchiusomer.DisplayMember = "val"
      cbDd_hhchiusogio.DataSource = dtChiusSpedizioniere
      cbDd_hhchiusogio.ValueMember = "cod"
      cbDd_hhchiusogio.DisplayMember = "val"
      cbDd_hhchiusoven.DataSource = dtChiusSpedizioniere
      cbDd_hhchiusoven.ValueMember = "cod"
      cbDd_hhchiusoven.DisplayMember = "val"

      ' Codes are strings, " " for none and "0" to "4", so the stored field holds these characters
      ' rather than numbers.
      Dim dtConsegnaTassatia As New DataTable
      dtConsegnaTassatia.Columns.Add("cod", GetType(String))
      dtConsegnaTassatia.Columns.Add("val", GetType(String))

      dtConsegnaTassatia.Rows.Add(New Object() {" ", "Nessuna"})
      dtConsegnaTassatia.Rows.Add(New Object() {"0", "Consegna tassativa entro il"})
      dtConsegnaTassatia.Rows.Add(New Object() {"1", "Consegna tassativa solo il"})
      dtConsegnaTassatia.Rows.Add(New Object() {"2", "Scarico prenotato il"})
      dtConsegnaTassatia.Rows.Add(New Object() {"3", "Consegna tassativa per il"})
      dtConsegnaTassatia.Rows.Add(New Object() {"4", "Consegna tassativa dopo il"})
      dtConsegnaTassatia.AcceptChanges()
      cbDd_hhtipoconstass.DataSource = dtConsegnaTassatia
      cbDd_hhtipoconstass.ValueMember = "cod"
      cbDd_hhtipoconstass.DisplayMember = "val"

      ' Each instruction is a single-character code; " " means none.
      Dim dtDisposizioni As New DataTable
      dtDisposizioni.Columns.Add("cod", GetType(String))
      dtDisposizioni.Columns.Add("val", GetType(String))

      dtDisposizioni.Rows.Add(New Object() {" ", "Nessuna"})
      dtDisposizioni.Rows.Add(New Object() {"B", "Non sbancalare"})
      dtDisposizioni.Rows.Add(New Object() {"C", "Merce su bancali"})
      dtDisposizioni.Rows.Add(New Object() {"E", "Espresso"})
      dtDisposizioni.Rows.Add(New Object() {"F", "Fermo deposito"})
      dtDisposizioni.Rows.Add(New Object() {"N", "Non sovrapporre"})
      dtDisposizioni.Rows.Add(New Object() {"R", "A.D.R."})
      dtDisposizioni.Rows.Add(New Object() {"S", "Special"})
      dtDisposizioni.Rows.Add(New Object() {"U", "Urgente"})
      dtDisposizioni.Rows.Add(New Object() {"X", "Consegna con sponda"})
      dtDisposizioni.Rows.Add(New Object() {"Z", "Consegna al piano"})
      dtDisposizioni.Rows.Add(New Object() {"Y", "Cons.mezzo apertura laterale"})
      dtDisposizioni.Rows.Add(New Object() {"6", "Facchinaggio autorizzato"})
      dtDisposizioni.AcceptChanges()
      cbDd_hhdisposizioni.DataSource = dtDisposizioni
      cbDd_hhdisposizioni.ValueMember = "cod"
      cbDd_hhdisposizioni.DisplayMember = "val"

      ' Codes here are two characters long, apart from the single space used for none.
      Dim dtSerAcces As New DataTable
      dtSerAcces.Columns.Add("cod", GetType(String))
      dtSerAcces.Columns.Add("val", GetType(String))

      dtSerAcces.Rows.Add(New Object() {" ", "Nessuno"})
      dtSerAcces.Rows.Add(New Object() {"28", "Fragile"})
      dtSerAcces.Rows.Add(New Object() {"65", "Consegna con transpallet"})
      dtSerAcces.Rows.Add(New Object() {"B6", "Alla consegna ritira merce"})
      dtSerAcces.Rows.Add(New Object() {"B8", "Consegna con furgone"})
      dtSerAcces.Rows.Add(New Object() {"RK", "Consegna con mezzo piccolo"})
      dtSerAcces.Rows.Add(New Object() {"A3", "Fare facchinaggio"})
      dtSerAcces.Rows.Add(New Object() {"A6", "Consegna al piano"})
      dtSerAcces.AcceptChanges()
      cbDd_hhserviziaccessori.DataSource = dtSerAcces
      cbDd_hhserviziaccessori.ValueMember = "cod"
      cbDd_hhserviziaccessori.DisplayMember = "val"

      ' Unlike the other lists there is no blank row, so only "N", "E" or "O" can be chosen.
      Dim dtInvioMailTracking As New DataTable
      dtInvioMailTracking.Columns.Add("cod", GetType(String))
      dtInvioMailTracking.Columns.Add("val", GetType(String))

      dtInvioMailTracking.Rows.Add(New Object() {"N", "No"})
      dtInvioMailTracking.Rows.Add(New Object() {"E", "Utilizza mail destinazione"})
      dtInvioMailTracking.Rows.Add(New Object() {"O", "Utilizza mail ruolo TRCK"})
      dtInvioMailTracking.AcceptChanges()
      cbDd_hhinviomailtracking.DataSource = dtInvioMailTracking
      cbDd_hhinviomailtracking.ValueMember = "cod"
      cbDd_hhinviomailtracking.DisplayMember = "val"

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
    InitControlsBeginEndInit(Me, True)

  End Sub

  ''' <summary>
  ''' The address template is read from the SYTAVAN_SEED_URL setting, with a built-in default, and
  ''' its {0} placeholder receives the excise code exactly as typed.
  ''' </summary>
  Public Overridable Sub cmdSeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSeed1.Click
    Dim SEEDurl As String = CLE__APP.Impostazione("SYTAVAN_SEED_URL", "http://ec.europa.eu/taxation_customs/dds2/seed/seed_list.jsp?Lang=it&Excnr={0}&offset=1")
    Dim Seed As String = ""
    Try
      ' A string compared with > "" is true for any non-empty text, so nothing is requested when
      ' the code is blank or only spaces.
      If edDd_hhaccisa.Text.Trim > "" Then
        Dim SEED_Request As System.Net.WebRequest = System.Net.WebRequest.Create(String.Format(SEEDurl, edDd_hhaccisa.Text))
        Dim SEED_Response As System.Net.WebResponse = SEED_Request.GetResponse()
        Dim SEED_Stream As Stream = SEED_Response.GetResponseStream()
        Dim SEED_Reader As New IO.StreamReader(SEED_Stream)
        ' Splitting on both CR and LF as separate characters leaves empty entries between a CRLF
        ' pair; the Trim check drops them and every other line is rejoined with vbCrLf.
        For Each Riga As String In StripHTML(SEED_Reader.ReadToEnd).Split(vbCrLf.ToCharArray)
          If Riga.Trim > "" Then Seed &= Riga & vbCrLf
        Next Riga
        SEED_Response.Close()
        ' Removes a fixed navigation phrase from the page text before it is shown.
        Seed = Seed.Replace("back to the begin", "")
        oApp.MsgBoxInfo(Seed)
        ' Text starting with "nessuna", after trimming and lowercasing, clears the date and
        ' unchecks the flag; every other response text stamps today's date and checks it. If the
        ' request throws, neither field is touched.
        If Seed.Trim.ToLower.StartsWith("nessuna") Then
          edDd_hhaccisadata.Text = ""
          ckDd_hhaccisaver.Checked = False
        Else
          edDd_hhaccisadata.TextData = Today
          ckDd_hhaccisaver.Checked = True
        End If
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub


  ''' <summary>
  ''' Order matters: the base binding runs, the existing bindings are cleared, every control
  ''' receives its DESTDIV column, and only then does NTSFormAddDataBinding attach the form to
  ''' dcDesg, so a field assigned after that call would not be bound.
  ''' </summary>
  Public Overrides Sub Bindcontrols()
    MyBase.Bindcontrols()

    NTSFormClearDataBinding(Me)
    edDd_hhaccisa.NTSDbField = "DESTDIV.dd_hhaccisa"
    ' Checkboxes bind through NTSText, which carries the "S"/"N" values set in InitControls.
    ckDd_hhaccisaver.NTSText.NTSDbField = "DESTDIV.dd_hhaccisaver"
    edDd_hhaccisadata.NTSDbField = "DESTDIV.dd_hhaccisadata"
    cbDd_hhchiusolun.NTSDbField = "DESTDIV.dd_hhchiusolun"
    cbDd_hhchiusomar.NTSDbField = "DESTDIV.dd_hhchiusomar"
    cbDd_hhchiusomer.NTSDbField = "DESTDIV.dd_hhchiusomer"
    cbDd_hhchiusogio.NTSDbField = "DESTDIV.dd_hhchiusogio"
    cbDd_hhchiusoven.NTSDbField = "DESTDIV.dd_hhchiusoven"
    cbDd_hhtipoconstass.NTSDbField = "DESTDIV.dd_hhtipoconstass"
    edDd_hhpreavviso.NTSDbField = "DESTDIV.dd_hhpreavviso"
    edDd_hhoramattino1.NTSDbField = "DESTDIV.dd_hhoramattino1"
    edDd_hhoramattino2.NTSDbField = "DESTDIV.dd_hhoramattino2"
    edDd_hhorapomeriggio1.NTSDbField = "DESTDIV.dd_hhorapomeriggio1"
    edDd_hhorapomeriggio2.NTSDbField = "DESTDIV.dd_hhorapomeriggio2"
    ckDd_hhconsegnacantina.NTSText.NTSDbField = "DESTDIV.dd_hhconsegnacantina"
    cbDd_hhdisposizioni.NTSDbField = "DESTDIV.dd_hhdisposizioni"
    cbDd_hhserviziaccessori.NTSDbField = "DESTDIV.dd_hhserviziaccessori"
    cbDd_hhinviomailtracking.NTSDbField = "DESTDIV.dd_hhinviomailtracking"

    NTSFormAddDataBinding(dcDesg, Me)
  End Sub

  ''' <summary>
  ''' Turns an HTML page into plain text that uses CR as the line break and tab as the cell
  ''' separator; on any exception GestErr is called and the input is returned unchanged.
  ''' </summary>
  Private Function StripHTML(ByVal source As String) As String
    Try
      'Delete all return characters to make life easier
      Dim result As String = source.Replace(Chr(13), " ")
      result = result.Replace(Chr(10), " ")

      'Delete tabs
      result = result.Replace(vbTab, String.Empty)

      'Collapse repeated spaces
      result = System.Text.RegularExpressions.Regex.Replace(result, "( )+", " ")

      'Strip out head section
      result = Regex.Replace(result, "<( )*head([^>])*>", "<head>", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(<( )*(/)( )*head( )*>)", "</head>", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(<head>).*(</head>)", String.Empty, RegexOptions.IgnoreCase)

      'Strip script section
      result = Regex.Replace(result, "<( )*script([^>])*>", "<script>", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(<( )*(/)( )*script( )*>)", "</script>", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(<script>).*?(</script>)", String.Empty, RegexOptions.IgnoreCase)

      'Strip style section
      result = Regex.Replace(result, "<( )*style([^>])*>", "<style>", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(<( )*(/)( )*style( )*>)", "</style>", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(<style>).*?(</style>)", String.Empty, RegexOptions.IgnoreCase)

      'Strip out td
      result = Regex.Replace(result, "<( )*td([^>])*>", Chr(9), RegexOptions.IgnoreCase)

      'Replace BR
      result = Regex.Replace(result, "<( )*br( )*>", Chr(13), RegexOptions.IgnoreCase)
      'Replace LI
      result = Regex.Replace(result, "<( )*li( )*>", Chr(13), RegexOptions.IgnoreCase)
      'Replace DIV
      result = Regex.Replace(result, "<( )*div([^>])*>", Chr(13) & Chr(13), RegexOptions.IgnoreCase)
      'Replace TR
      result = Regex.Replace(result, "<( )*tr([^>])*>", Chr(13) & Chr(13), RegexOptions.IgnoreCase)
      'Replace P
      result = Regex.Replace(result, "<( )*p([^>])*>", Chr(13) & Chr(13), RegexOptions.IgnoreCase)

      'Remove remaining tags like <a>, links, images,

      'comments etc  anything that's enclosed inside < >

      result = Regex.Replace(result, "<[^>]*>", String.Empty, RegexOptions.IgnoreCase)
      'put the space back
      result = Regex.Replace(result, " ", " ", RegexOptions.IgnoreCase)

      'replace special characters:

      result = Regex.Replace(result, "•", " * ", RegexOptions.IgnoreCase)
      ' Character replacements run after tag removal, so the < and > they produce are not stripped
      ' as tags.
      result = Regex.Replace(result, "«", "<", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "»", ">", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "™", "(tm)", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "/", "/", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "<", "<", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, ">", ">", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "©", "(c)", RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "®", "(r)", RegexOptions.IgnoreCase)

      'Remove all others.

      result = Regex.Replace(result, "&(.{2,6});", String.Empty, RegexOptions.IgnoreCase)

      ' Leaves CR as the only line-break character for the clean-up below.
      result = result.Replace(Chr(10), Chr(13))

      'get rid of multiple blank lines

      result = Regex.Replace(result, "(" + Chr(13) + ")( )+(" + Chr(13) + ")", Chr(13) + Chr(13), RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(" + Chr(9) + ")( )+(" + Chr(9) + ")", Chr(9) + Chr(9), RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(" + Chr(9) + ")( )+(" + Chr(13) + ")", Chr(9) + Chr(13), RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(" + Chr(13) + ")( )+(" + Chr(9) + ")", Chr(13) + Chr(9), RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(" + Chr(13) + ")(" + Chr(9) + ")+(" + Chr(13) + ")", Chr(13) + Chr(13), RegexOptions.IgnoreCase)
      result = Regex.Replace(result, "(" + Chr(13) + ")(" + Chr(9) + ")+", Chr(13) + Chr(9), RegexOptions.IgnoreCase)
      'Reduce runs of line breaks and tabs

      Dim breaks As String = Chr(13) + Chr(13) + Chr(13)
      Dim tabs As String = Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9)
      ' Each pass turns every three CRs into two, so runs shrink down to two CRs. For tabs each pass
      ' collapses the current run length, then lengthens the pattern by one.
      For index As Integer = 0 To result.Length - 1
        result = result.Replace(breaks, Chr(13) + Chr(13))
        result = result.Replace(tabs, Chr(9) + Chr(9) + Chr(9) + Chr(9))
        tabs = tabs + Chr(9)
      Next

      Return result
    Catch ex As Exception
      GestErr(ex, Me, "")
      ' Returns the raw source, so the caller still has text to show even after a failure.
      Return source
    End Try
  End Function

End Class
