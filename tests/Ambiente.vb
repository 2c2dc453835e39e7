Imports Xunit

''' <summary>
''' What the tests share: the program's objects as the menu makes them (it-IT culture, CLE__APP,
''' CLE__MENU), messages kept instead of shown, a form opened by class name as the menu opens it,
''' and SQL with parameters on the test database.
''' </summary>
Public Module Ambiente
    Private oMenu_P As CLE__MENU

    Public ReadOnly Property oMenu As CLE__MENU
        Get
            If oMenu_P Is Nothing Then
                Dim it As New Globalization.CultureInfo("it-IT")
                Threading.Thread.CurrentThread.CurrentCulture = it
                Globalization.CultureInfo.DefaultThreadCurrentCulture = it
                NTSMessaggi.Automatico = True
                oMenu_P = New CLE__MENU(New CLE__APP)
            End If
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
            Return oMenu_P
        End Get
    End Property

    ''' <summary>
    ''' Makes the company the current one (oApp.Ditta), with its TABANAZ row: each part's tests use a
    ''' company of their own (T + part number), so that they leave the others' rows alone.
    ''' </summary>
    Public Sub UsaDitta(ByVal strDitta As String, Optional ByVal nAnno As Integer = 2024)
        oMenu.App.Ditta = strDitta
        Sql("REPLACE INTO tabanaz (codditt, tb_azrags, tb_escomp) VALUES (@d, @r, @a)", "@d", strDitta, "@r", "Cantina " & strDitta, "@a", nAnno)
    End Sub

    ''' <summary>Clears the kept messages and queues the answers the next questions get.</summary>
    Public Sub Risposte(ParamArray risposte() As DialogResult)
        Dim m = oMenu
        NTSMessaggi.Mostrati.Clear()
        NTSMessaggi.Risposte.Clear()
        For Each r As DialogResult In risposte
            NTSMessaggi.Risposte.Enqueue(r)
        Next
    End Sub

    ''' <summary>Opens a form as the menu does (Init, then Show) and lets its events run.</summary>
    Public Function Apri(Of T As Form)(Optional ByVal strParam As String = "") As T
        Dim f As Form = oMenu.ApriForm(GetType(T).Name, "", New CLE__CLDP With {.strParam = strParam})
        Assert.NotNull(f)
        f.Show()
        Application.DoEvents()
        Return CType(f, T)
    End Function

    ''' <summary>A control of the form by name, for those the designer keeps Friend.</summary>
    Public Function Controllo(Of T As Control)(ByVal f As Form, ByVal strNome As String) As T
        Return CType(f.Controls.Find(strNome, True).Single, T)
    End Function

    Public Function Sql(ByVal strSQL As String, ParamArray parametri() As Object) As DataTable
        Dim m = oMenu
        Return CLD__BASE.EseguiConParametri(strSQL, parametri)
    End Function
End Module

''' <summary>The tests use one database and the shared message queue: they run one at a time.</summary>
<CollectionDefinition("db", DisableParallelization:=True)>
Public Class DbCollection
End Class
