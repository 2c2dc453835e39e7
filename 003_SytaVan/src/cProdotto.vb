''' <summary>
''' Product line within an operation, holding the article, quantity, batch and container codes,
''' alcohol strengths and position data. Typed equality needs the same article and position and,
''' unless the operation is GIIN, needs each container code of this line to appear in the other's.
''' </summary>
Public Class cProdotto
    Implements IEquatable(Of cProdotto)

    Private mStatoFisico As String

    Public Property Articolo As String

    Public Property Quantita As Decimal

    Public Property Partita As List(Of String)

    Public Property CodRecipiente As List(Of String)

    Public Property TitoloAlcolPot As Decimal

    Public Property TitoloAlcolEff As Decimal

    Public Property TitoloAlcoTot As Decimal

    Public Property Posizione As Integer

    Public Property PosizioneReale As Integer

    Public Property OrdineArticolo As Integer

    Public Property MassaVolumica As Decimal

    Public Property TipoOperazione As String

    Public Property StatoFisico As String
        Get
            ' Trims on read, so padded stored values come back without padding, while the ?.
            ' operator keeps Nothing as Nothing.
            Return mStatoFisico?.Trim()
        End Get
        Set(value As String)
            mStatoFisico = value
        End Set
    End Property

    Public Sub New()
        ' The constructor creates both lists, which lets Equals call Count and Contains on
        ' CodRecipiente without a null check.
        OrdineArticolo = -1
        StatoFisico = ""
        CodRecipiente = New List(Of String)
        Partita = New List(Of String)
    End Sub

    Public Overloads Function Equals(other As cProdotto) As Boolean Implements IEquatable(Of cProdotto).Equals
        Dim bRecipiente As Boolean = True


        If Me.Articolo = other.Articolo Then
            bRecipiente = (Me.Posizione = other.Posizione)

            ' Only this instance's TipoOperazione is checked. For GIIN, article and position alone
            ' decide equality and container codes are ignored.
            If Me.TipoOperazione <> "GIIN" Then

                If bRecipiente Then

                    If Me.CodRecipiente.Count = 0 AndAlso other.CodRecipiente.Count = 0 Then

                        bRecipiente = True

                    Else

                        ' Containment is checked one way only: if this line has codes {A} and the
                        ' other has {A, B}, the result is True, but comparing them the other way
                        ' round gives False.
                        For Each s As String In CodRecipiente
                            If other.CodRecipiente.Contains(s) = False Then
                                bRecipiente = False
                            End If

                        Next

                    End If

                End If

            End If

        Else
            bRecipiente = False
        End If


        Return bRecipiente

    End Function


End Class
