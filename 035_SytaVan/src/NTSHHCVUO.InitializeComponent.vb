Partial Public Class NTSHHCVUO
    ''' <summary>The controls of a slot's row, by name without the slot's number, in their order on the row.</summary>
    Public Shared ReadOnly ColonneSlot() As String = {"lbTm_hhvuoto", "lbTm_hhdesvuoto", "lbTm_hhprecvuoto", "lbTm_hhconsvuoto", "edTm_hhresovuoto", "lbXx_saldoQ", "lbXx_precedentiV", "lbXx_consegnatiV", "lbXx_resiV", "lbXx_saldoV"}

    ''' <summary>
    ''' Creates the panel's controls, which the designer files declare: each is made and named after its
    ''' WithEvents property (so its handlers join), then laid out: the customer's container mode on top, then a
    ''' flow of eight groups of eight slots, each group with its headings where it has them, each slot a row of
    ''' code, description, previous, delivered, returned (the editor), balance, and the four values.
    ''' </summary>
    Private Sub InitializeComponent()
        For Each p As Reflection.PropertyInfo In GetType(NTSHHCVUO).GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
            If Not GetType(Control).IsAssignableFrom(p.PropertyType) OrElse Not p.CanWrite Then Continue For
            Dim c As Control = CType(Activator.CreateInstance(p.PropertyType), Control)
            c.Name = p.Name
            p.SetValue(Me, c, Nothing)
        Next
        PN15GVUO.Dock = DockStyle.Fill
        FL15GVUO.Dock = DockStyle.Fill
        FL15GVUO.AutoScroll = True
        lbXx_vuotideposito.Dock = DockStyle.Top
        PN15GVUO.Controls.AddRange({FL15GVUO, lbXx_vuotideposito})
        Dim x() As Integer = {5, 70, 225, 285, 345, 405, 465, 535, 605, 675}
        Dim intestazioni() As String = {"lbXx_articoli", "", "lbXx_precedente", "lbXx_consegnati", "lbXx_resi", "lbXx_saldo"}
        For g As Integer = 1 To 8
            Dim fm As Control = Controllo("fmVuoti" & If(g = 1, "", g.ToString))
            fm.Text = "Vuoti"
            fm.Size = New Drawing.Size(750, 210)
            FL15GVUO.Controls.Add(fm)
            For k As Integer = 0 To intestazioni.Length - 1
                Dim lb As Control = If(intestazioni(k) = "", Nothing, Controllo(intestazioni(k) & If(g = 1, "", g.ToString)))
                If lb Is Nothing Then Continue For
                lb.Text = {"Articolo", "", "Precedente", "Consegnati", "Resi", "Saldo"}(k)
                lb.SetBounds(x(k), 20, 58, 18)
                fm.Controls.Add(lb)
            Next
            For i As Integer = (g - 1) * 8 + 1 To Math.Min(g * 8, 60)
                For k As Integer = 0 To ColonneSlot.Length - 1
                    Dim c As Control = Controllo(ColonneSlot(k) & i)
                    c.SetBounds(x(k), 40 + ((i - 1) Mod 8) * 20, If(k = 1, 150, If(k >= 6, 65, 55)), 18)
                    fm.Controls.Add(c)
                Next
            Next
        Next
        Controls.Add(PN15GVUO)
    End Sub

    ''' <summary>A control of the panel by its name (Nothing when the designers declare none).</summary>
    Friend Function Controllo(ByVal strNome As String) As Control
        Dim p As Reflection.PropertyInfo = GetType(NTSHHCVUO).GetProperty(strNome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.IgnoreCase)
        Return If(p Is Nothing, Nothing, CType(p.GetValue(Me, Nothing), Control))
    End Function
End Class
