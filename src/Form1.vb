''' <summary>
''' Main form of the card sort. Each of the six cards is a PictureBox dragged by its own
''' MouseDown/MouseMove/MouseUp trio, and the six slots are disabled TextBoxes showing the rank
''' number.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Each card has its own grab offset and drag flag, so one card's handlers never read another
    ''' card's state.
    ''' </summary>
    Public CarteRealisteVersoLocation As Point
    Public DeplacerRealisteVerso As Boolean = False

    ''' <summary>
    ''' True while the verso images are shown. CarteRetourner reads this flag to choose which side
    ''' to load, then inverts it.
    ''' </summary>
    Public CarteVerso As Boolean = False
    Public CarteInvestigateurVersoLocation As Point
    Public DeplacerInvestigateurVerso As Boolean = False
    Public CarteArtisteVersoLocation As Point
    Public DeplacerArtisteVerso As Boolean = False
    Public CarteSocialVersoLocation As Point
    Public DeplacerSocialVerso As Boolean = False
    Public CarteEntreprenantVersoLocation As Point
    Public DeplacerEntreprenantVerso As Boolean = False
    Public CarteConventionnelVersoLocation As Point
    Public DeplacerConventionnelVerso As Boolean = False

    Private LargeurCarte As Integer
    Private LargeurEcran As Integer
    Private HauteurCarte As Integer

    Private Sub CarteRealiste_verso_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteRealiste_verso.MouseDown
        'controls are clicked
        DeplacerRealisteVerso = True  'user is draging control
        ' e.Location is relative to the card, so this stores where inside the card it was grabbed,
        ' not where the card sits on the form.
        CarteRealisteVersoLocation = e.Location 'get control location
    End Sub

    Private Sub CarteRealiste_verso_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteRealiste_verso.MouseUp
        'control is not clicked anymore
        DeplacerRealisteVerso = False 'user is not draging conrol
    End Sub

    Private Sub CarteRealiste_verso_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteRealiste_verso.MouseMove
        If DeplacerRealisteVerso = True Then  'check if user wanna draw control
            'redraws the control
            CarteRealiste_verso.Location = CarteRealiste_verso.Location + e.Location - CarteRealisteVersoLocation 'get position of control and calculate current coordinates of control
            ' Repainting the whole form at once clears the area the card has just left.
            Me.Refresh()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''

    Private Sub CarteInvestigateur_verso_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteInvestigateur_verso.MouseDown
        'controls are clicked
        DeplacerInvestigateurVerso = True  'user is draging control
        CarteInvestigateurVersoLocation = e.Location 'get control location
    End Sub

    Private Sub CarteInvestigateur_verso_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteInvestigateur_verso.MouseUp
        'control is not clicked anymore
        DeplacerInvestigateurVerso = False 'user is not draging conrol
    End Sub

    Private Sub CarteInvestigateur_verso_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteInvestigateur_verso.MouseMove
        If DeplacerInvestigateurVerso = True Then  'check if user wanna draw control
            'redraws the control
            CarteInvestigateur_verso.Location = CarteInvestigateur_verso.Location + e.Location - CarteInvestigateurVersoLocation 'get position of control and calculate current coordinates of control
            Me.Refresh()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''

    Private Sub CarteArtiste_verso_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteArtiste_verso.MouseDown
        'controls are clicked
        DeplacerArtisteVerso = True  'user is draging control
        CarteArtisteVersoLocation = e.Location 'get control location
    End Sub

    Private Sub CarteArtiste_verso_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteArtiste_verso.MouseUp
        'control is not clicked anymore
        DeplacerArtisteVerso = False 'user is not draging conrol
    End Sub

    Private Sub CarteArtiste_verso_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteArtiste_verso.MouseMove
        If DeplacerArtisteVerso = True Then  'check if user wanna draw control
            'redraws the control
            CarteArtiste_verso.Location = CarteArtiste_verso.Location + e.Location - CarteArtisteVersoLocation 'get position of control and calculate current coordinates of control
            Me.Refresh()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''

    Private Sub CarteSocial_verso_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteSocial_verso.MouseDown
        'controls are clicked
        DeplacerSocialVerso = True  'user is draging control
        CarteSocialVersoLocation = e.Location 'get control location
    End Sub

    Private Sub CarteSocial_verso_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteSocial_verso.MouseUp
        'control is not clicked anymore
        DeplacerSocialVerso = False 'user is not draging conrol
    End Sub

    Private Sub CarteSocial_verso_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteSocial_verso.MouseMove
        If DeplacerSocialVerso = True Then  'check if user wanna draw control
            'redraws the control
            CarteSocial_verso.Location = CarteSocial_verso.Location + e.Location - CarteSocialVersoLocation 'get position of control and calculate current coordinates of control
            Me.Refresh()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''

    Private Sub CarteEntreprenant_verso_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteEntreprenant_verso.MouseDown
        'controls are clicked
        DeplacerEntreprenantVerso = True  'user is draging control
        CarteEntreprenantVersoLocation = e.Location 'get control location
    End Sub

    Private Sub CarteEntreprenant_verso_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteEntreprenant_verso.MouseUp
        'control is not clicked anymore
        DeplacerEntreprenantVerso = False 'user is not draging conrol
    End Sub

    Private Sub CarteEntreprenant_verso_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteEntreprenant_verso.MouseMove
        If DeplacerEntreprenantVerso = True Then  'check if user wanna draw control
            'redraws the control
            CarteEntreprenant_verso.Location = CarteEntreprenant_verso.Location + e.Location - CarteEntreprenantVersoLocation 'get position of control and calculate current coordinates of control
            Me.Refresh()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''
    Private Sub CarteConventionnel_verso_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteConventionnel_verso.MouseDown
        'controls are clicked
        DeplacerConventionnelVerso = True  'user is draging control
        CarteConventionnelVersoLocation = e.Location 'get control location
    End Sub

    Private Sub CarteConventionnel_verso_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteConventionnel_verso.MouseUp
        'control is not clicked anymore
        DeplacerConventionnelVerso = False 'user is not draging conrol
    End Sub

    Private Sub CarteConventionnel_verso_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CarteConventionnel_verso.MouseMove
        If DeplacerConventionnelVerso = True Then  'check if user wanna draw control
            'redraws the control
            CarteConventionnel_verso.Location = CarteConventionnel_verso.Location + e.Location - CarteConventionnelVersoLocation 'get position of control and calculate current coordinates of control
            Me.Refresh()
        End If
    End Sub

    ' Real form contents

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Button1 is kept only to take keyboard focus for the "r" key. The cards have TabStop off
        ' and the slots are disabled, so it is the only control that can take focus.
        Button1.Width = 0

        ' On the first call CarteVerso is still False, so the verso images are loaded.
        CarteRetourner()
        CarteRedimensionner()

    End Sub

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        CarteRedimensionner()
    End Sub

    ''' <summary>
    ''' Scales every card and slot from the window width, then moves them all back to their starting
    ''' places.
    ''' </summary>
    Private Sub CarteRedimensionner()


        ' Réglage de la taille de la fenêtre

        LargeurEcran = Me.Width

        ' "/" divides in floating point and the result is rounded into the Integer. Example: width
        ' 988 gives 988 / 6 - 10 = 154.67, so 155.
        LargeurCarte = LargeurEcran / 6 - 10
        ' Keeps the card ratio at 1.51 to 1. Example: 155 / 1.51 = 102.65, so 103.
        HauteurCarte = LargeurCarte / 1.51

        CarteRealiste_verso.Width = LargeurCarte
        CarteRealiste_verso.Height = HauteurCarte

        CarteInvestigateur_verso.Width = LargeurCarte
        CarteInvestigateur_verso.Height = HauteurCarte

        CarteArtiste_verso.Width = LargeurCarte
        CarteArtiste_verso.Height = HauteurCarte

        CarteSocial_verso.Width = LargeurCarte
        CarteSocial_verso.Height = HauteurCarte

        CarteEntreprenant_verso.Width = LargeurCarte
        CarteEntreprenant_verso.Height = HauteurCarte

        CarteConventionnel_verso.Width = LargeurCarte
        CarteConventionnel_verso.Height = HauteurCarte

        Emplacement_1.Width = LargeurCarte
        Emplacement_1.Height = HauteurCarte

        Emplacement_2.Width = LargeurCarte
        Emplacement_2.Height = HauteurCarte

        Emplacement_3.Width = LargeurCarte
        Emplacement_3.Height = HauteurCarte

        Emplacement_4.Width = LargeurCarte
        Emplacement_4.Height = HauteurCarte

        Emplacement_5.Width = LargeurCarte
        Emplacement_5.Height = HauteurCarte

        Emplacement_6.Width = LargeurCarte
        Emplacement_6.Height = HauteurCarte

        ' This runs on every SizeChanged, so resizing the window loses any ranking in progress.
        CarteReplacerOrigine()
    End Sub

    Private Sub CarteReplacerOrigine()

        ' Replacement positions de départ

        CarteRealiste_verso.Location = New Point(35, 80)
        CarteInvestigateur_verso.Location = New Point(45, 85)
        CarteArtiste_verso.Location = New Point(55, 90)
        CarteSocial_verso.Location = New Point(65, 95)
        CarteEntreprenant_verso.Location = New Point(75, 100)
        CarteConventionnel_verso.Location = New Point(85, 105)

        Dim PositionY_emp As Integer
        ' Me.Height is the outer height, borders and title bar included. The slot row sits 60 px
        ' above that bottom edge.
        PositionY_emp = Me.Height - (Emplacement_1.Height + 60)

        Dim PositionX_emp_1 As Integer = 7
        ' Slot k starts at (k-1)*LargeurCarte + 5k + 5, leaving a 5 px gap. With 155 the slots
        ' start at 7, 165, 325, 485, 645 and 805, and the last one ends at 960, inside 988.
        Dim PositionX_emp_2 As Integer = 1 * LargeurCarte + 10
        Dim PositionX_emp_3 As Integer = 2 * LargeurCarte + 15
        Dim PositionX_emp_4 As Integer = 3 * LargeurCarte + 20
        Dim PositionX_emp_5 As Integer = 4 * LargeurCarte + 25
        Dim PositionX_emp_6 As Integer = 5 * LargeurCarte + 30

        Emplacement_1.Location = New Point(PositionX_emp_1, PositionY_emp)
        Emplacement_2.Location = New Point(PositionX_emp_2, PositionY_emp)
        Emplacement_3.Location = New Point(PositionX_emp_3, PositionY_emp)
        Emplacement_4.Location = New Point(PositionX_emp_4, PositionY_emp)
        Emplacement_5.Location = New Point(PositionX_emp_5, PositionY_emp)
        Emplacement_6.Location = New Point(PositionX_emp_6, PositionY_emp)

        ' Forcing False first makes the next call always show the verso side, whatever side was
        ' shown before.
        CarteVerso = False

        CarteRetourner()

    End Sub

    ''' <summary>
    ''' Toggles all six cards between recto and verso. The files are opened by name relative to the
    ''' working directory, and Image.FromFile throws if one is missing or unreadable. The images
    ''' shown before are disposed once replaced, so that no flip or resize keeps them open.
    ''' </summary>
    Private Sub CarteRetourner()
        Dim ImagesPrecedentes As Image() = {CarteRealiste_verso.Image, CarteInvestigateur_verso.Image, CarteArtiste_verso.Image,
                                            CarteSocial_verso.Image, CarteEntreprenant_verso.Image, CarteConventionnel_verso.Image}
        If CarteVerso = True Then
            CarteRealiste_verso.Image = System.Drawing.Image.FromFile("Realiste_recto.jpg")
            CarteInvestigateur_verso.Image = System.Drawing.Image.FromFile("Investigateur_recto.jpg")
            CarteArtiste_verso.Image = System.Drawing.Image.FromFile("Artiste_recto.jpg")
            CarteSocial_verso.Image = System.Drawing.Image.FromFile("Social_recto.jpg")
            CarteEntreprenant_verso.Image = System.Drawing.Image.FromFile("Entreprenant_recto.jpg")
            CarteConventionnel_verso.Image = System.Drawing.Image.FromFile("Conventionnel_recto.jpg")

            CarteVerso = False
        ElseIf CarteVerso = False Then
            CarteRealiste_verso.Image = System.Drawing.Image.FromFile("Realiste_verso.jpg")
            CarteInvestigateur_verso.Image = System.Drawing.Image.FromFile("Investigateur_verso.jpg")
            CarteArtiste_verso.Image = System.Drawing.Image.FromFile("Artiste_verso.jpg")
            CarteSocial_verso.Image = System.Drawing.Image.FromFile("Social_verso.jpg")
            CarteEntreprenant_verso.Image = System.Drawing.Image.FromFile("Entreprenant_verso.jpg")
            CarteConventionnel_verso.Image = System.Drawing.Image.FromFile("Conventionnel_verso.jpg")

            CarteVerso = True
        End If
        For Each ImagePrecedente In ImagesPrecedentes
            ImagePrecedente?.Dispose()
        Next
    End Sub

    ' REINITIALISER !
    Private Sub Button1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Button1.KeyPress
        ' Only lowercase "r" matches, so Shift or Caps Lock stops it. This flips the faces only
        ' and leaves the card positions unchanged.
        If e.KeyChar = "r" Then
            CarteRetourner()
        End If
    End Sub


End Class
