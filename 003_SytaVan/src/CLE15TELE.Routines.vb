' Supports a telematic register with three jobs: writing a run log, reading one field from one
' table row, and checking typed-in codes for document type and warehouse. The typed PDB_vCampo
' overloads hand the raw value to the Object overload, which reads through oCldTele, and then
' convert it or fall back to a default. The two validators return a description and an error text
' through ByRef parameters, and a code of zero is accepted as valid. The log writer prints the
' run's filters as a header, then every line collected in esiti.
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Linq
Imports System.Xml.Serialization
Imports System.Windows.Forms
Imports System.IO


Partial Public Class CLE15TELE
    Inherits CLE__BASE


#Region "Log su file"
    ''' <summary>
    ''' The file name joins day, month, year, an underscore, then hour, minute and second, each
    ''' padded to two digits except the year, so runs in different seconds get different files.
    ''' Nothing is written unless LogStart returns True.
    ''' </summary>
    Overridable Sub ScriveLogBusiness(ByVal NomeLog As String, ByVal Magazzino As Integer, ByVal tipobf As Integer, ByVal datini As String, ByVal datfin As String)
        Try

            'Apertura del log
            If LogStart("BN15TELE" & Today.Day.ToString("00") & Today.Month.ToString("00") & Today.Year & "_" & Now.Hour.ToString("00") & Now.Minute.ToString("00") & Now.Second.ToString("00"), _
                        oApp.Tr(Me, 130367803161777331, "Registro telematico") & vbCrLf) = True Then

                Me.LogWrite(String.Format("Da data ......................: {0}", datini), False)
                Me.LogWrite(String.Format("A data .......................: {0}", datfin), False)
                ' A zero filter value means no filter, so it is logged as "Tutti" instead of the
                ' number.
                If Magazzino = 0 Then
                    Me.LogWrite("Magazzino ....................: Tutti", False)
                Else
                    Me.LogWrite(String.Format("Magazzino ....................: {0}", Magazzino), False)
                End If
                If tipobf = 0 Then
                    Me.LogWrite("Tipo bolla/fattura ...........: Tutti", False)
                Else
                    Me.LogWrite(String.Format("Tipo bolla/fattura ...........: {0}", tipobf), False)
                End If
                Me.LogWrite("----------------------------------------------------------------", False)
                ' The esiti lines follow the separator in their stored order, one log line each.
                For Each aRigaLog As String In esiti
                    Me.LogWrite(aRigaLog, True)
                Next

                ' Stop del log
                Me.LogStop()
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

#End Region ' Log su file

#Region "Routine base per le query"

    ''' <summary>
    ''' Carica il valore di un campo
    ''' </summary>
    Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, _
        ByVal sCondizione As String, ByRef sValore As String) As Boolean
        ' *************************************************************
        Dim sCampi As Object = Nothing

        ' sCampi is typed Object, so this calls the Object overload, which fills sCampi with the
        ' raw field value.
        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, sCampi)
        If PDB_vCampo = True Then
            Try
                ' sCampi stays Nothing only if the Object overload left it unassigned, and then
                ' the result is forced to False with an empty string.
                If sCampi Is Nothing Then
                    sValore = ""
                    PDB_vCampo = False
                Else
                    sValore = CLN__STD.NTSCStr(sCampi)
                    PDB_vCampo = True
                End If
            Catch ex As Exception
                CLN__STD.GestErr(ex, Me, "")
                PDB_vCampo = False
            End Try
        End If
    End Function
    Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, _
        ByVal sCondizione As String, ByRef sValore As Short) As Boolean
        ' *************************************************************
        Dim sCampi As Object = Nothing

        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, sCampi)
        If PDB_vCampo = True Then
            Try
                If sCampi Is Nothing Then
                    sValore = 0
                    PDB_vCampo = False
                Else
                    ' A value that is not numeric, such as "abc", gives 0 but the function still
                    ' returns True, so True does not prove the field held a number.
                    If IsNumeric(sCampi) Then
                        sValore = CLN__STD.NTSCShort(sCampi)
                    Else
                        sValore = 0
                    End If
                    PDB_vCampo = True
                End If
            Catch ex As Exception
                CLN__STD.GestErr(ex, Me, "")
                PDB_vCampo = False
            End Try
        End If
    End Function
    Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, _
        ByVal sCondizione As String, ByRef sValore As Decimal) As Boolean
        ' *************************************************************
        Dim sCampi As Object = Nothing

        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, sCampi)
        If PDB_vCampo = True Then
            Try
                If sCampi Is Nothing Then
                    sValore = 0
                    PDB_vCampo = False
                Else
                    ' Same rule as the Short overload: a non-numeric value becomes 0 and the
                    ' function still returns True.
                    If IsNumeric(sCampi) Then
                        sValore = CLN__STD.NTSCDec(sCampi)
                    Else
                        sValore = 0
                    End If
                    PDB_vCampo = True
                End If
            Catch ex As Exception
                CLN__STD.GestErr(ex, Me, "")
                PDB_vCampo = False
            End Try
        End If
    End Function
    ''' <summary>
    ''' The base overload that the others use: it loads the table filtered by sCondizione and
    ''' succeeds only when exactly one row comes back.
    ''' </summary>
    Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, _
        ByVal sCondizione As String, ByRef oValore As Object) As Boolean
        ' *************************************************************
        Dim myDs As DataSet = Nothing

        PDB_vCampo = False

        Try
            oCldTele.LeggiTabellaSemplice(sDitta, sTabella, myDs, False, sCondizione)
            ' Zero rows or two or more rows both return False and leave oValore as it was. If the
            ' load left myDs as Nothing, the exception is caught and the function returns False.
            If Not myDs.Tables(0).Rows.Count = 1 Then Exit Function
            ' sCampo must name a column of the loaded table, otherwise Item throws and the
            ' function returns False.
            oValore = myDs.Tables(0).Rows(0).Item(sCampo)
            PDB_vCampo = True
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
            PDB_vCampo = False
        End Try
    End Function


    ''' <summary>
    ''' Checks a document-type code against TABTPBF. A zero code clears the description and returns
    ''' True. A code that is not found sets strErr and returns False.
    ''' </summary>
    Overridable Function edTipobf_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
        ' ************************************************************************
        Dim vRit As Boolean = False
        Dim sDescrAgg As String = ""
        Dim oTb As New DataTable

        Try
            If CLN__STD.NTSCInt(nCod) <> 0 Then
                ' On success ValCodiceDb supplies the description in sDescrAgg and the matching
                ' record in oTb.
                vRit = oCldTele.ValCodiceDb(CLN__STD.NTSCStr(nCod), strDittaCorrente, "TABTPBF", "N", sDescrAgg, oTb, "", "", "")
                If Not vRit Then
                    strErr = oApp.Tr(Me, 128641511137031250, "Tipo bolla/fattura inesistente.")
                    Return False
                End If
                strDescr = sDescrAgg
            Else
                strDescr = ""
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Checks a warehouse code against TABMAGA in the same way as the document-type check, and also
    ''' shows the warehouse's ICQRF code when it has one.
    ''' </summary>
    Overridable Function edCodmaga_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
        ' ************************************************************************
        Dim vRit As Boolean = False
        Dim sDescrAgg As String = ""
        Dim oTb As New DataTable

        Try
            If CLN__STD.NTSCInt(nCod) <> 0 Then
                vRit = oCldTele.ValCodiceDb(CLN__STD.NTSCStr(nCod), strDittaCorrente, "TABMAGA", "N", sDescrAgg, oTb, "", "", "")
                If Not vRit Then
                    strErr = oApp.Tr(Me, 128641511137031250, "Codice magazzino inesistente.")
                    Return False
                End If
                strDescr = sDescrAgg
                ' This uses oTb.Rows(0), which relies on ValCodiceDb having filled oTb when it
                ' succeeds. For example, description "X" with code "Y" gives "X (ICQRF: Y)".
                If CLN__STD.NTSCStr(oTb.Rows(0)("tb_hhcodiceicqrf")).Trim > "" Then
                    strDescr = strDescr & String.Format(" (ICQRF: {0})", CLN__STD.NTSCStr(oTb.Rows(0)("tb_hhcodiceicqrf")).Trim)
                End If
            Else
                '27/04/2018 intestazione stabilimento [mette icqrf di dibe che è sempre 1]
                vRit = oCldTele.ValCodiceDb("1", strDittaCorrente, "TABHHDIBE", "N", sDescrAgg, oTb, "", "", "")
                ' For warehouse zero, the suffix is added to whatever strDescr held on entry. If
                ' there is no non-blank code, or record "1" is not found, strDescr is cleared. The
                ' function returns True either way.
                If vRit Then
                    If CLN__STD.NTSCStr(oTb.Rows(0)("tb_codiceicqrf")).Trim > "" Then
                        strDescr = strDescr & String.Format(" (ICQRF: {0})", CLN__STD.NTSCStr(oTb.Rows(0)("tb_codiceicqrf")).Trim)
                    Else
                        strDescr = ""
                    End If
                Else
                    strDescr = ""
                End If
            End If
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
            Return False
        End Try
        Return True
    End Function
#End Region ' Routine base per le query
    ' *********************************************************************************
    '   Classi
    ' *********************************************************************************
    Public Structure Stampe
        ''' <summary>
        ''' One row for printing, which combines the account, the article, the telematic and
        ''' certificate identifiers, the lot, and the operation position.
        ''' </summary>
        Dim Conto As Integer
        Dim Articolo As String
        Dim IdTelematico As String
        Dim IdTelematicoCert As String
        Dim NumCertificato As String
        Dim NumLotto As String
        Dim Lotto As Integer
        Dim TipoDocumento As String
        ''' <summary>
        ''' Carico and Scarico hold the quantity loaded and the quantity unloaded as Decimal.
        ''' </summary>
        Dim Carico As Decimal
        Dim Scarico As Decimal
        Dim Documento As String
        Dim CategoriaArticolo As String
        Dim Posizione As Integer
        Dim NumOperazione As Integer
        Dim RigaOperazione As Integer
        ''' <summary>
        ''' ElencoVasi is kept as a single string, not as a collection.
        ''' </summary>
        Dim ElencoVasi As String

    End Structure

End Class
