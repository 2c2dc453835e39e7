' Stand-in for the host's article entity CLEMGARTI (a plain one: the host's article registry is not
' rebuilt): it opens one article (strCodart) of ARTICO, duplicates it to a new code and saves it.
' Articles have no variants here, and the duplication copies the article row alone.
Public Class CLEMGARTI
    Inherits CLE__BASE

    Public strCodart As String = ""
    Public strCodartStd As String = ""
    Public strArtvCodroot As String = ""
    Public strPrevar As String = "N"
    Public nNumliv As Integer = 1
    Public nLungvar1 As Integer
    Public nLungvar2 As Integer
    Public nLungvar3 As Integer
    Public bTco As Boolean
    Public strNarvCodvari1 As String = ""
    Public strNarvCodvari2 As String = ""
    Public strNarvCodvari3 As String = ""

    ''' <summary>The variant tables of the three variant levels: articles have none here.</summary>
    Public Overridable Function VarApri(ByVal strDitta As String, ByRef ds1 As DataSet, ByRef ds2 As DataSet, ByRef ds3 As DataSet) As Boolean
        Return True
    End Function

    ''' <summary>The article's root data for its variants: none here.</summary>
    Public Overridable Function ArticoApri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Return True
    End Function

    ''' <summary>Reads the article strCodart into table ARTICO of ds, which becomes the entity's data.</summary>
    Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        strDittaCorrente = strDitta
        If ds Is Nothing Then ds = New DataSet
        Dim dt As DataTable = CLD__BASE.EseguiConParametri("SELECT * FROM artico WHERE codditt = @d AND ar_codart = @c", "@d", strDitta, "@c", strCodart)
        If dt.Rows.Count = 0 Then Return False
        dt.TableName = "ARTICO"
        If ds.Tables.Contains("ARTICO") Then ds.Tables.Remove("ARTICO")
        ds.Tables.Add(dt)
        ds.AcceptChanges()
        dsShared = ds
        Return True
    End Function

    ''' <summary>The standard code of an article code: with no variants, the code itself.</summary>
    Public Overridable Function CheckCodartStd(ByVal strCod As String) As String
        strCodartStd = strCod
        Return strCod
    End Function

    ''' <summary>
    ''' Duplicates the open article to strNewCodart: asks whether to save the new article and, on
    ''' Yes, saves a copy of the loaded row under the new code.
    ''' </summary>
    Public Overridable Function DuplicaArticolo(ByVal strNewCodart As String, ByVal bListini As Boolean, ByVal bSconti As Boolean, ByVal bProvvigioni As Boolean, ByVal bArtval As Boolean, ByVal bKit As Boolean, ByVal bConai As Boolean, ByVal bFasi As Boolean, ByVal bPar1 As Boolean, ByVal bPar2 As Boolean, ByVal bPar3 As Boolean, ByVal bPar4 As Boolean, ByVal bPar5 As Boolean, ByVal bPar6 As Boolean, ByVal bPar7 As Boolean, ByVal bPar8 As Boolean) As Boolean
        Dim dt As DataTable = dsShared.Tables("ARTICO")
        Dim nuovo As DataRow = dt.NewRow
        nuovo.ItemArray = dt.Rows(0).ItemArray
        nuovo("ar_codart") = strNewCodart
        dt.Rows.Add(nuovo)
        Dim e As New NTSEventArgs("MSG_YESNO", "Salvare l'articolo appena creato?")
        ThrowRemoteEvent(e)
        If e.RetValue <> "YES" Then
            dt.RejectChanges()
            Return False
        End If
        Return Salva(False)
    End Function

    ''' <summary>Saves the open article; with none open (ARTICO not loaded) there is nothing to write.</summary>
    Public Overrides Function Salva(ByVal bDelete As Boolean) As Boolean
        If dsShared Is Nothing OrElse Not dsShared.Tables.Contains("ARTICO") Then Return True
        strNomeTabella = "ARTICO"
        Return MyBase.Salva(bDelete)
    End Function

    ''' <summary>Restores the open article's row; with none open, the row at nRow of the table the entity holds (a derived entity's own).</summary>
    Public Overrides Function Ripristina(ByVal nRow As Integer, ByVal strFilter As String) As Boolean
        If dsShared Is Nothing OrElse dsShared.Tables.Count = 0 Then Return True
        If dsShared.Tables.Contains("ARTICO") Then
            strNomeTabella = "ARTICO"
            Return MyBase.Ripristina(nRow, strFilter)
        End If
        Dim strNome As String = strNomeTabella
        strNomeTabella = dsShared.Tables(0).TableName
        Ripristina = MyBase.Ripristina(nRow, strFilter)
        strNomeTabella = strNome
    End Function
End Class
