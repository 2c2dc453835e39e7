' Adds a load-list ("distinta di carico") selection to the document form: a checkbox, a number
' field with a zoom lookup and a year field. Ticking the checkbox prepares the fields, and
' validating the number looks it up through the business object, which is reached through
' oClfFadi. On OK the chosen values are passed to that object before the base save. They are also
' appended to the "LastTest" recent setting, which cmdLoadRecent_Click later parses back into the
' controls.
Imports SytaVan.CLN__STD

Partial Public Class FROVEFADI

#Region "Proprietà"
  Public _oClfFadi As CLFVEFADI
  Public Property oClfFadi As CLFVEFADI
    Get
      ' Casts oCleFadi only on first read and caches the result, so a value set through the setter
      ' takes priority from then on.
      If _oClfFadi Is Nothing Then
        _oClfFadi = CType(oCleFadi, CLFVEFADI)
      End If
      Return _oClfFadi
    End Get
    Set(value As CLFVEFADI)
      _oClfFadi = value
    End Set
  End Property
#End Region

#Region "Routine di InitControl"
  Public Overrides Sub InitControls()
    MyBase.InitControls()
    ' The calls with False and True bracket the parameter setup, so the controls are configured
    ' between them.
    Me.InitControlsBeginEndInit(Me, False)
    Try
      ' Checked and unchecked map to "S" and "N".
      Me.ckDistintaCarico.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129055311513247275, "Seleziona distinta di carico"), "S", "N")
      Me.edDistintaCarico.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 137518226250043705, "Distinta"), "0")
      Me.edAnnoDistintaCarico.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 137518226250043706, "Anno Distinta"), "0")
      Me.edDistintaCarico.NTSSetParamZoom("ZOOMTABHHDC")
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
    Me.InitControlsBeginEndInit(Me, True)
  End Sub
#End Region

#Region "toolbar"

  Public Overrides Sub tlbNuovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
    MyBase.tlbNuovo_ItemClick(sender, e)
    ' Called directly with Nothing arguments, so the checkbox state is applied again to the fields
    ' after the base reset.
    ckDistintaCarico_CheckedChanged(Nothing, Nothing)
  End Sub

  Public Overrides Sub tlbZoom_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
    Dim cCtrlFocused As System.Windows.Forms.Control
    Dim OCleRiff As New CLE__CLDP

    Try
      cCtrlFocused = Me.NTSFindControlFocused(Me)
      ' Nothing happens unless a control has focus, which is also needed to restore focus at the
      ' end.
      If cCtrlFocused Is Nothing Then Exit Sub

      If Me.edDistintaCarico.Focused = True Then
        Me.SetFastZoom(Me.edDistintaCarico.Text, OCleRiff)
        ' The year is passed in with the lookup so the zoom works on that year.
        OCleRiff.nAnno = NTSCInt(Me.edAnnoDistintaCarico.Text)

        NTSZOOM.strIn = "0"
        NTSZOOM.ZoomStrIn("ZOOMTABHHDC", DittaCorrente, OCleRiff)

        ' An empty strOut leaves both fields unchanged, so year and number are only written
        ' together.
        If OCleRiff.strOut <> "" Then
          Me.edAnnoDistintaCarico.NTSTextDB = OCleRiff.nAnno.ToString
          Me.edDistintaCarico.NTSTextDB = OCleRiff.strOut
        End If
      Else
        MyBase.tlbZoom_ItemClick(sender, e)
      End If

      cCtrlFocused.Focus()
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
  End Sub
#End Region

#Region "eventi"

  Public Overridable Sub ckDistintaCarico_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckDistintaCarico.CheckedChanged
    Try
      If Me.ckDistintaCarico.Checked = True Then
        Me.GctlSetVisEnab(Me.edDistintaCarico, False)
        Me.GctlSetVisEnab(Me.edAnnoDistintaCarico, False)
        Me.GctlSetVisEnab(Me.lbDistintaCarico, False)
        ' The year field is pre-filled from the document year.
        Me.edAnnoDistintaCarico.Text = Me.edAnnodoc.Text
      Else
        Me.edDistintaCarico.Enabled = False
        Me.edAnnoDistintaCarico.Enabled = False
        Me.lbDistintaCarico.Enabled = False
      End If
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
  End Sub

  Public Overridable Sub edDistintaCarico_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edDistintaCarico.ValidatedAndChanged
    Dim strRitorno As String = ""

    Try
      If oClfFadi.DistintaCarico_ValidatedAndChanged(NTSCInt(edDistintaCarico.Text), NTSCInt(edAnnoDistintaCarico.Text), strRitorno) = False Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 130692605817971434, "Attenzione! Distinta di carico inesistente."))
        ' An unknown load list reverts the field to its previous value instead of keeping the bad
        ' number.
        edDistintaCarico.Text = NTSCStr(edDistintaCarico.OldEditValue)
      Else
        Me.lbDistintaCarico.Text = strRitorno
      End If
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
  End Sub

#End Region

#Region "Carica e Salva CFG"

  Public Overrides Sub cmdOk_Click(sender As System.Object, e As System.EventArgs)
    If Me.ckDistintaCarico.Checked = True Then
      ' Set before the base OK so the base processing already sees the load list; unchecked clears
      ' both values to 0.
      Me.oClfFadi.DistintaCarico = NTSCInt(Me.edDistintaCarico.Text)
      Me.oClfFadi.AnnoDistintaCarico = NTSCInt(Me.edAnnoDistintaCarico.Text)
    Else
      Me.oClfFadi.DistintaCarico = 0
      Me.oClfFadi.AnnoDistintaCarico = 0
    End If

    MyBase.cmdOk_Click(sender, e)

    Dim strValueIn As String
    Dim strValueRecent As String

    strValueRecent = Me.oMenu.GetSettingBus("Bsvefadi", "RECENT", ".", "LastTest", "", " ", "")

    ' Appends only when the base left a recent entry. For example, stored "X" with the box
    ' unchecked becomes "X§ckDistintaCarico:0§edAnnoDistintaCarico:0§edDistintaCarico:0".
    If String.IsNullOrWhiteSpace(strValueRecent) = False Then
      ' "-1" and "0" are chosen so that CBool turns them back into True and False on reload.
      strValueIn = strValueRecent & "§" & "ckDistintaCarico:" & IIf(Me.ckDistintaCarico.Checked = True, "-1", "0").ToString() & "§"

      If Me.ckDistintaCarico.Checked = True Then
        strValueIn = strValueIn & "edAnnoDistintaCarico:" & Me.edAnnoDistintaCarico.Text & "§"
        strValueIn = strValueIn & "edDistintaCarico:" & Me.edDistintaCarico.Text
      Else
        strValueIn = strValueIn & "edAnnoDistintaCarico:" & "0" & "§"
        strValueIn = strValueIn & "edDistintaCarico:" & "0"
      End If

      Me.oMenu.SaveSettingBus("Bsvefadi", "RECENT", ".", "LastTest", strValueIn, " ", True, True, False)
    End If
  End Sub

  Public Overrides Sub cmdLoadRecent_Click(sender As System.Object, e As System.EventArgs)
    ' Runs after the base load, so these three keys overwrite whatever the base set.
    MyBase.cmdLoadRecent_Click(sender, e)
    Try
      Dim strValue As String = Me.oMenu.GetSettingBus("Bsvefadi", "RECENT", ".", "LastTest", "", " ", "")
      Dim nPos As Integer
      Dim strValueNome As String

      If String.IsNullOrWhiteSpace(strValue) = False Then
        Dim aValues() As String = strValue.Split("§"c)

        For i As Integer = 0 To aValues.Length - 1
          If aValues(i).Trim() <> "" Then
            ' The key name is the text before the first ':', and the value is everything after it.
            nPos = aValues(i).IndexOf(":")
            strValueNome = aValues(i).Substring(0, nPos)

            Select Case strValueNome
              Case "ckDistintaCarico"
                ' Setting Checked fires CheckedChanged, which copies the document year. The year
                ' key comes later in the saved string, so it overwrites that copy.
                Me.ckDistintaCarico.Checked = CBool(aValues(i).Substring(nPos + 1))
              Case "edDistintaCarico"
                Me.edDistintaCarico.Text = aValues(i).Substring(nPos + 1)
              Case "edAnnoDistintaCarico"
                Me.edAnnoDistintaCarico.Text = aValues(i).Substring(nPos + 1)
            End Select
          End If
        Next
      End If
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
  End Sub

#End Region
End Class
