''' <summary>
''' Drives Form1 as the program shows it, its controls found by name.
''' </summary>
Public Class Form1Tests

    Private Shared ReadOnly Cartes As String() = {"CarteRealiste_verso", "CarteInvestigateur_verso", "CarteArtiste_verso",
                                                  "CarteSocial_verso", "CarteEntreprenant_verso", "CarteConventionnel_verso"}

    ''' <summary>"v" for each card showing its verso (the dark placeholder), "r" for its recto (white).</summary>
    Private Shared Function Faces(f As Form) As String
        Return String.Concat(Cartes.Select(Function(n) If(CType(CType(f.Controls(n), PictureBox).Image, Bitmap).GetPixel(5, 5).GetBrightness() < 0.5, "v", "r")))
    End Function

    ''' <summary>CarteRedimensionner's rule from the window's width, the cards at their start, the slots in one row.</summary>
    Private Shared Sub VerifierDisposition(f As Form)
        Dim largeur As Integer = CInt(f.Width / 6 - 10)
        Dim hauteur As Integer = CInt(largeur / 1.51)
        For i = 0 To 5
            Assert.Equal(New Rectangle(35 + 10 * i, 80 + 5 * i, largeur, hauteur), f.Controls(Cartes(i)).Bounds)
            Assert.Equal(New Rectangle(If(i = 0, 7, i * (largeur + 5) + 5), f.Height - hauteur - 60, largeur, hauteur), f.Controls("Emplacement_" & (i + 1)).Bounds)
        Next
        Assert.True(f.Controls("Emplacement_1").Top > f.Controls(Cartes(5)).Bottom)
        Assert.Equal("vvvvvv", Faces(f))
    End Sub

    <Fact>
    Public Sub LaFenetreMontreLesCartesEmpileesEtLesEmplacementsDe1A6()
        Using f As New Form1()
            f.Show()
            Assert.Equal("RIASEC - Tri des cartes", f.Text)
            VerifierDisposition(f)
            Assert.Equal("123456", String.Concat(f.Controls.OfType(Of TextBox)().OrderBy(Function(t) t.Left).Select(Function(t) t.Text)))
        End Using
    End Sub

End Class
