''' <summary>
''' Exposes one company's table through a shared DataSet and passes print-data, reset, unlock and
''' code-lookup requests to oCldRvuo. Init must run first: it picks the data-access name and binds
''' oCldRvuo to the base data object. Apri then sets strDittaCorrente, which InserDatiTTHH0/1 and
''' both validators later pass on, and hooks the column-change events. BeforeColUpdate and
''' AfterColUpdate share strPrevCelValue so unchanged writes are not counted as edits. Every method
''' catches exceptions, passes them to GestErr and, where it returns Boolean, returns False.
''' </summary>
Public Class CLE15RVUO
	Inherits CLE__BASE
	
	Public oCldRvuo As CLD15RVUO
	''' <summary>
	''' Caller-set value passed as the first argument to both InserDatiTTHH methods.
	''' </summary>
	Public lIITT As Integer = 0
	'Variabili in cui passo i parametri a seconda della tabella aperta
	' --->
	Dim Moduli_P As Integer = 512
	Dim ModuliExt_P As Integer = 0
	Dim ModuliSup_P As Integer = 0
	Dim ModuliSupExt_P As Integer = 0
	Dim ModuliPtn_P As Integer = 0
	Dim ModuliPtnExt_P As Integer = 0
	
	ReadOnly Property Moduli() As Integer
		Get
			Moduli = Moduli_P
		End Get
	End Property
	ReadOnly Property ModuliExt() As Integer
		Get
			ModuliExt = ModuliExt_P
		End Get
	End Property
	ReadOnly Property ModuliSup() As Integer
		Get
			ModuliSup = ModuliSup_P
		End Get
	End Property
	ReadOnly Property ModuliSupExt() As Integer
		Get
			ModuliSupExt = ModuliSupExt_P
		End Get
	End Property
	ReadOnly Property ModuliPtn() As Integer
		Get
			ModuliPtn = ModuliPtn_P
		End Get
	End Property
	ReadOnly Property ModuliPtnExt() As Integer
		Get
			ModuliPtnExt = ModuliPtnExt_P
		End Get
	End Property
	
	'Override della "Init"
	Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As INT__SCRIPT, ByRef oCleLbmenu As Object, ByVal strTabella As String, ByVal bFiller1 As Boolean, ByVal strFiller1 As String, ByVal strFiller2 As String) As Boolean
		' Only the base default name is replaced, so a name chosen elsewhere is kept; this happens
		' before MyBase.Init runs.
		If strNomeDal = "BD__BASE" Then strNomeDal = "BD15RVUO"
		
		' The incoming bFiller1, strFiller1 and strFiller2 are ignored; fixed values are passed
		' instead.
		MyBase.Init(App, oScriptEngine, oCleLbmenu, strTabella, False, "", "")
		' oCldRvuo and ocldBase then refer to the same object.
		oCldRvuo = ocldBase
		oCldRvuo.Init(oApp)

		Init = True
		
	End Function
	
	
	Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
		Dim bOpen As Boolean = False
		
		Try
			' Set before the read, so it changes even when the read fails.
			strDittaCorrente = strDitta
			bOpen = ocldBase.LeggiTabellaSemplice(strDitta, strNomeTabella, ds)
			If bOpen = False Then Return False
			dsShared = ds
			
			AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf Me.BeforeColUpdate
			AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf Me.AfterColUpdate
			bHasChanges = False
			
			' When an exception is caught, Apri is never assigned and returns False.
			Apri = True
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			
		End Try
		
	End Function
	
	
	Public Overridable Function SbloccaMovimenti(ByVal strDitta As String, ByVal DataSblocco As Date) As Boolean
		
		Try
			
			SbloccaMovimenti = oCldRvuo.SbloccaMovimenti(strDitta, DataSblocco)
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			SbloccaMovimenti = False
			
		End Try
		
	End Function
	
	
	'Override della Sub AfterColUpdate (chiamata quando è già cambiato un campo della tabella)
	Public Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
		Try
			
			' A "COLUMN;" token here means BeforeColUpdate saw no real change. For example,
			' writing the same value to Conto adds "CONTO;", and this branch removes it, so no
			' flag or event follows.
			If (strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";") > -1) Then
				strPrevCelValue = strPrevCelValue.Remove(strPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper & ";"), e.Column.ColumnName.ToUpper.Length + 1)
			Else
				bHasChanges = True
				' The event payload is the table name and column name joined by "§".
				ThrowRemoteEvent(New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "§" & e.Column.ColumnName))
				e.Row.EndEdit()
				e.Row.EndEdit()
			End If
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			
		End Try
		
	End Sub

	'Override della Sub BeforeColUpdate (chiamata quando NON è ancora cambiato un campo della tabella)
	Public Overrides Sub BeforeColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
		Dim strNomeCampo As String = ""
		Dim strFunzione As String
		Dim fun As System.Reflection.MethodInfo
		
		Try
			
			'SE NON C'E' CAMBIAMENTO DI VALORE ESCO
			If ValoriUguali(e.ProposedValue.ToString, e.Row.Item(e.Column.ColumnName).ToString) Then
				strPrevCelValue = strPrevCelValue & e.Column.ColumnName.ToUpper & ";"
				Exit Sub
			End If
	
			'Controllo che il valore nella cella sia corretto (in base alle viste di database)
			If Not CheckCellaShort(e, strNomeCampo) Then
				' The throw is caught below and passed to GestErr, so it does not leave this
				' method.
				Throw New NTSException(oApp.Tr(Me, 128067822802778673, strNomeCampo))
			End If

			'Chiamo la funzione specifica della colonna, se esiste
			strFunzione = "BeforeColUpdate_" & e.Column.ColumnName.ToLower
			fun = Me.GetType().GetMethod(strFunzione)
			If Not fun Is Nothing Then fun.Invoke(Me, New Object() {sender, e})
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			
		End Try
		
	End Sub
	
	
	Public Overridable Sub ResetTable(ByVal NomeTabella As String, ByVal sTTID As String, ByVal lIITTid As Integer)
		
		Try
			
			' Returns nothing; a failure is only reported through GestErr.
			Call oCldRvuo.ResetTable(NomeTabella, sTTID, lIITTid)
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			
		End Try
		
	End Sub
	
	
	Public Overridable Function InserDatiTTHH0(ByVal TipoStampa As String, ByVal datini As String, ByVal datfin As String) As Boolean
		
		Try
			
			' The dates are passed as strings here, but as Date values in InserDatiTTHH1.
			InserDatiTTHH0 = oCldRvuo.InserDatiTTHH0(lIITT, strDittaCorrente, TipoStampa, datini, datfin)
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			InserDatiTTHH0 = False
			
		End Try
		
	End Function
	
	
	Public Overridable Function InserDatiTTHH1(ByVal TipoStampa As String, ByVal datini As Date, ByVal datfin As Date, ByVal DaConto As Integer, ByVal AConto As Integer, ByVal DaCodart As String, ByVal ACodart As String) As Boolean
		
		Try
			
			InserDatiTTHH1 = oCldRvuo.InserDatiTTHH1(lIITT, strDittaCorrente, TipoStampa, datini, datfin, DaConto, AConto, DaCodart, ACodart)
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			InserDatiTTHH1 = False
			
		End Try
		
	End Function
	
	
	Public Overridable Function edConto_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean
		
		Try
			
			' A zero code counts as empty: it is accepted and the description is cleared.
			If nCod = 0 Then
				strDescr = ""
				edConto_Validated = True
			Else
				If Not oCldRvuo.ValCodiceDb(nCod.ToString, strDittaCorrente, "ANAGRA", "N", strDescr, Nothing, "", "", "") Then
					strErr = oApp.Tr(Me, 128846822415886048, "Codice conto non corretto")
					edConto_Validated = False
				Else
					edConto_Validated = True
				End If
			End If
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			edConto_Validated = False
			
		End Try
		
	End Function
	
	
	Public Overridable Function edCodart_Validated(ByVal sCod As String, ByRef strDescr As String, ByRef strErr As String) As Boolean
		
		Try
			
			' A blank or whitespace-only code is accepted; Nothing would throw and return False.
			If sCod.Trim = "" Then
				strDescr = ""
				edCodart_Validated = True
			Else
				If Not oCldRvuo.ValCodiceDb(sCod, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") Then
					strErr = oApp.Tr(Me, 128846877415886000, "Codice articolo non corretto")
					edCodart_Validated = False
				Else
					edCodart_Validated = True
				End If
			End If
			
		Catch ex As Exception
			
			Call GestErr(ex, Me, "")
			edCodart_Validated = False
			
		End Try
		
	End Function

End Class
