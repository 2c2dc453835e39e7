' Gives the caller a single entry point to build the TTHHKGGR summary and validates the codes
' entered as filters for it. Init swaps the data-layer name to BD15STKG, runs the base
' initialisation, then uses the base data object as a CLD15STKG. Init must therefore run before
' any other member touches oCld. Each validator checks one code against one table through
' ValCodiceDb and returns its description. CreazioneTabellaRiepilogo forwards the filters to
' EseguiElaborazione, stamping the rows with lIITT and the current company.
Option Strict Off
Option Explicit On


Public Class CLE15STKG
    Inherits CLE__BASE


    ''' <summary>
    ''' Same object as ocldBase once Init has run; Nothing before that.
    ''' </summary>
    Public oCld As CLD15STKG

    ''' <summary>
    ''' Passed as Instid to EseguiElaborazione, so every row inserted or deleted there carries this
    ''' value; the caller sets it before building the summary.
    ''' </summary>
    Public lIITT As Integer

    ''' <summary>
    ''' Read-only views of the private fields declared below; none of them is written anywhere in
    ''' this class.
    ''' </summary>
    Public ReadOnly Property Moduli() As Integer
        Get
            Moduli = Moduli_P
        End Get
    End Property

    Public ReadOnly Property ModuliExt() As Integer
        Get
            ModuliExt = ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            ModuliSup = ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            ModuliSupExt = ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            ModuliPtn = ModuliPtn_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            ModuliPtnExt = ModuliPtnExt_P
        End Get
    End Property


    ''' <summary>
    ''' Only Moduli has a non-zero initial value; the other five stay 0.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0


    Public Overrides Function Init(ByRef App As CLE__APP,
                                       ByRef oScriptEngine As INT__SCRIPT,
                                       ByRef oCleLbmenu As Object,
                                       ByVal strTabella As String,
                                       ByVal bFiller1 As Boolean,
                                       ByVal strFiller1 As String,
                                       ByVal strFiller2 As String) As Boolean

        ' The name is replaced only while it still holds the default "BD__BASE"; a different name
        ' set earlier is kept. The change is made before MyBase.Init is called.
        If Me.strNomeDal = "BD__BASE" Then
            Me.strNomeDal = "BD15STKG"
        End If

        '---------------------
        'Init della base
        '---------------------
        Call MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")


        ' Option Strict Off allows this implicit narrowing; if ocldBase is not a CLD15STKG, an
        ' InvalidCastException is raised at runtime.
        oCld = ocldBase
        oCld.Init(Me.oApp)

        ' Returns True whatever the base Init call returned, since Call discards that result.
        Return (True)

    End Function

    ''' <summary>
    ''' A zero code is valid and clears the description. Any other code is checked against TABHHRA
    ''' with the "N" flag, and the description comes back through strDescr.
    ''' </summary>
    Public Overridable Function edCentro_Validated(ByVal nCod As Integer,
                                                      ByRef strDescr As String,
                                                      ByRef strErr As String) As Boolean
        Dim bRes As Boolean = False

        Try
            '-------------------------
            'Validazione
            '-------------------------
            If nCod = 0 Then
                strDescr = ""
                bRes = True
            Else
                If (oCld.ValCodiceDb(nCod.ToString,
                                        strDittaCorrente,
                                        "TABHHRA", "N",
                                        strDescr, Nothing, "", "", "")) = False Then

                    strErr = oApp.Tr(Me, 128846877415886000,
                                              "Codice centro raccolta non corretto")
                    bRes = False

                Else

                    '------------------------
                    'Validazione corretta
                    '------------------------
                    bRes = True

                End If
            End If

        Catch ex As Exception
            ' Any exception is reported and turned into False, so the caller treats the code as
            ' invalid.
            GestErr(ex, Me, "")
            bRes = False
        End Try
        Return bRes
    End Function

    ''' <summary>
    ''' Same pattern as edCentro_Validated, but the code is checked against ANAGRAF.
    ''' </summary>
    Public Overridable Function edConto_Validated(ByVal nCod As Integer,
                                                      ByRef strDescr As String,
                                                      ByRef strErr As String) As Boolean
        Dim bRes As Boolean = False

        Try
            '-------------------------
            'Validazione
            '-------------------------
            If nCod = 0 Then
                strDescr = ""
                bRes = True
            Else
                If (oCld.ValCodiceDb(nCod.ToString,
                                        strDittaCorrente,
                                        "ANAGRAF", "N",
                                        strDescr, Nothing, "", "", "")) = False Then

                    strErr = oApp.Tr(Me, 128846877415886048,
                                              "Codice conferente non corretto")
                    bRes = False

                Else

                    '------------------------
                    'Validazione corretta
                    '------------------------
                    bRes = True

                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
            bRes = False
        End Try
        Return bRes
    End Function

    ''' <summary>
    ''' The code is a string: blank or all-space input counts as valid. A Nothing code throws in
    ''' Trim inside the Try, so it ends in GestErr and returns False.
    ''' </summary>
    Public Overridable Function edCodart_Validated(ByVal sCod As String,
                                                   ByRef strDescr As String,
                                                   ByRef strErr As String) As Boolean
        Dim bRes As Boolean = False

        Try
            '-------------------------
            'Validazione
            '-------------------------
            If sCod.Trim = "" Then
                strDescr = ""
                bRes = True
            Else
                ' Checked against ARTICO with the "S" flag, unlike the numeric checks that pass
                ' "N".
                If (oCld.ValCodiceDb(sCod, strDittaCorrente,
                                    "ARTICO", "S",
                                        strDescr, Nothing, "", "", "")) = False Then

                    strErr = oApp.Tr(Me, 128846877415886000,
                                            "Codice articolo non corretto")
                    bRes = False

                Else

                    '------------------------
                    'Validazione corretta
                    '------------------------
                    bRes = True

                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
            bRes = False
        End Try
        Return bRes
    End Function

    ''' <summary>
    ''' Takes the same filters as EseguiElaborazione, minus the instance id and company, which come
    ''' from lIITT and strDittaCorrente.
    ''' </summary>
    Public Overridable Sub CreazioneTabellaRiepilogo(ByVal TipoStampa As String,
    ByVal Anno As Integer, ByVal ContoDa As Integer,
    ByVal ContoA As Integer, ByVal Qualita As String,
    ByVal DaGrado As Decimal, ByVal AGrado As Decimal,
    ByVal GradoMedio As String, ByVal DaUva As String, ByVal AUva As String,
    ByVal DataInizio As Date, ByVal DataFine As Date)

        Call oCld.EseguiElaborazione(Me.lIITT, Me.strDittaCorrente, TipoStampa, Anno,
                ContoDa, ContoA, Qualita, DaGrado, AGrado, GradoMedio, DaUva, AUva, DataInizio, DataFine)
    End Sub


End Class
