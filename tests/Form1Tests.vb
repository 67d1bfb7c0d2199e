''' <summary>
''' Drives Form1 as the program shows it: controls found by name, events raised through their
''' protected On... methods, as Windows Forms raises them for the user's mouse and keyboard.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Card names in stack order; index i matches the i-th card in VerifierDisposition, and
    ''' Positions and Faces keep this order so arrays compare element by element.
    ''' </summary>
    Private Shared ReadOnly Cartes As String() = {"CarteRealiste_verso", "CarteInvestigateur_verso", "CarteArtiste_verso",
                                                  "CarteSocial_verso", "CarteEntreprenant_verso", "CarteConventionnel_verso"}

    Private Shared Sub Raise(controle As Control, evenement As String, e As EventArgs)
        ' Calls the control's protected On<event> method by reflection, so handlers the form
        ' attached run as they would for real input.
        controle.GetType().GetMethod("On" & evenement, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(controle, {e})
    End Sub

    Private Shared Function Positions(f As Form) As Point()
        ' Locations follow the order of Cartes.
        Return Cartes.Select(Function(n) f.Controls(n).Location).ToArray()
    End Function

    ''' <summary>"v" for each card showing its verso (the dark placeholder), "r" for its recto (white).</summary>
    Private Shared Function Faces(f As Form) As String
        ' Reads one pixel at (5, 5), so each card's image must be a Bitmap at least six pixels on
        ' each side, or the cast or GetPixel fails.
        Return String.Concat(Cartes.Select(Function(n) If(CType(CType(f.Controls(n), PictureBox).Image, Bitmap).GetPixel(5, 5).GetBrightness() < 0.5, "v", "r")))
    End Function

    ''' <summary>CarteRedimensionner's rule from the window's width, the cards at their start, the slots in one row.</summary>
    Private Shared Sub VerifierDisposition(f As Form)
        ' For a width of 700, 700 / 6 - 10 = 106.67, which CInt rounds to 107; the height is then
        ' 107 / 1.51 = 70.86, which rounds to 71.
        Dim largeur As Integer = CInt(f.Width / 6 - 10)
        Dim hauteur As Integer = CInt(largeur / 1.51)
        For i = 0 To 5
            ' Each card sits 10 pixels right of and 5 below the one before, so card 5 starts at
            ' (85, 105).
            Assert.Equal(New Rectangle(35 + 10 * i, 80 + 5 * i, largeur, hauteur), f.Controls(Cartes(i)).Bounds)
            ' Slot 1 sits at x = 7, while later slots step by width + 5; at width 107, slot 2 is
            ' at x = 117 and slot 3 at x = 229. The row's bottom is 60 pixels above the form's
            ' height.
            Assert.Equal(New Rectangle(If(i = 0, 7, i * (largeur + 5) + 5), f.Height - hauteur - 60, largeur, hauteur), f.Controls("Emplacement_" & (i + 1)).Bounds)
        Next
        ' The row of slots lies wholly below the lowest stacked card.
        Assert.True(f.Controls("Emplacement_1").Top > f.Controls(Cartes(5)).Bottom)
        Assert.Equal("vvvvvv", Faces(f))
    End Sub

    <Fact>
    Public Sub LaFenetreMontreLesCartesEmpileesEtLesEmplacementsDe1A6()
        Using f As New Form1()
            f.Show()
            Assert.Equal("RIASEC - Tri des cartes", f.Text)
            VerifierDisposition(f)
            ' The text boxes, read from left to right, number the slots.
            Assert.Equal("123456", String.Concat(f.Controls.OfType(Of TextBox)().OrderBy(Function(t) t.Left).Select(Function(t) t.Text)))
        End Using
    End Sub

    <Fact>
    Public Sub ChaqueCarteSuitLaSourisEntreAppuiEtRelachement()
        Using f As New Form1()
            f.Show()
            For i = 0 To 5
                Dim carte = f.Controls(Cartes(i))
                Dim avant = Positions(f)
                Dim prise As New Point(5 * i, 10)
                ' The card moves by the mouse's travel from its grab point, (20, 15) here, and
                ' only while the left button is held; the last move after release must leave it in
                ' place.
                Raise(carte, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, prise.X, prise.Y, 0))
                Raise(carte, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, prise.X + 20, prise.Y + 15, 0))
                Raise(carte, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, prise.X + 20, prise.Y + 15, 0))
                Raise(carte, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 90, 90, 0))
                ' Only the dragged card has moved.
                avant(i) += New Size(20, 15)
                Assert.Equal(avant, Positions(f))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LaToucheRRetourneLesSixCartesSurPlace()
        Using f As New Form1()
            f.Show()
            Dim bouton = f.Controls("Button1")
            ' Button1 holds the focus, so key presses go to it.
            Assert.Same(bouton, f.ActiveControl)
            Dim avant = Positions(f)
            Dim versos = Cartes.Select(Function(n) CType(f.Controls(n), PictureBox).Image).ToArray()
            Raise(bouton, "KeyPress", New KeyPressEventArgs("r"c))
            Assert.Equal("rrrrrr", Faces(f))
            ' The images replaced are released: a disposed image no longer gives its width.
            Assert.All(versos, Sub(v) Assert.Throws(Of ArgumentException)(Function() v.Width))
            ' Only lowercase "r" flips the cards; "R" changes nothing.
            Raise(bouton, "KeyPress", New KeyPressEventArgs("R"c))
            Assert.Equal("rrrrrr", Faces(f))
            Raise(bouton, "KeyPress", New KeyPressEventArgs("r"c))
            Assert.Equal("vvvvvv", Faces(f))
            ' Flipping never moves a card.
            Assert.Equal(avant, Positions(f))
        End Using
    End Sub

    <Fact>
    Public Sub UneNouvelleLargeurRedimensionneEtReplaceTout()
        Using f As New Form1()
            f.Show()
            Dim carte = f.Controls(Cartes(2))
            Raise(carte, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Raise(carte, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 300, 150, 0))
            Raise(carte, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 300, 150, 0))
            ' Changing the width rebuilds the layout: the dragged card returns to its stack place
            ' and every card shows its verso.
            f.Width = 700
            VerifierDisposition(f)
        End Using
    End Sub

End Class
