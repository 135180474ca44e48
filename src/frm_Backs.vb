''' <summary>
''' Lets the user pick one of eight preset card backs through radio buttons or clickable previews.
''' On load, the form checks the radio matching mod_Main.BackNum and copies the eight back images
''' from mod_Main.CardForm into the preview boxes of mod_Main.BackForm. OK, or double-clicking a
''' preview, runs MadeSelection. MadeSelection writes the chosen number to mod_Main.BackNum, puts
''' that preview's image on MainForm.pic_Deck, clears CustomCardBack, calls RefreshAllCards and
''' closes. Cancel calls RefreshAllCards and closes without touching BackNum.
''' </summary>
Public Class frm_Backs
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Form Instantiation "

    ''' <summary>
    ''' A BackNum outside 1 to 8 matches no case, so no radio is checked by this code. If nothing
    ''' else checks one, a later MadeSelection leaves BackNum and the deck image unchanged.
    ''' </summary>
    Private Sub frm_Backs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case mod_Main.BackNum
            Case 1 : rad_01.Checked = True
            Case 2 : rad_02.Checked = True
            Case 3 : rad_03.Checked = True
            Case 4 : rad_04.Checked = True
            Case 5 : rad_05.Checked = True
            Case 6 : rad_06.Checked = True
            Case 7 : rad_07.Checked = True
            Case 8 : rad_08.Checked = True
        End Select

        ' The previews are written through mod_Main.BackForm rather than Me, and MadeSelection
        ' reads them back the same way. The radio to preview pairing depends on these indices
        ' matching pic_Back_1 through pic_Back_8.
        mod_Main.BackForm.pic_01.Image = mod_Main.CardForm.pic_Back_1.Image
        mod_Main.BackForm.pic_02.Image = mod_Main.CardForm.pic_Back_2.Image
        mod_Main.BackForm.pic_03.Image = mod_Main.CardForm.pic_Back_3.Image
        mod_Main.BackForm.pic_04.Image = mod_Main.CardForm.pic_Back_4.Image
        mod_Main.BackForm.pic_05.Image = mod_Main.CardForm.pic_Back_5.Image
        mod_Main.BackForm.pic_06.Image = mod_Main.CardForm.pic_Back_6.Image
        mod_Main.BackForm.pic_07.Image = mod_Main.CardForm.pic_Back_7.Image
        mod_Main.BackForm.pic_08.Image = mod_Main.CardForm.pic_Back_8.Image
    End Sub

#End Region

#Region " Buttons "

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        MadeSelection()
    End Sub

    ''' <summary>
    ''' Cancel still calls RefreshAllCards before closing, but it leaves BackNum, CustomCardBack and
    ''' the deck image as they were.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Call RefreshAllCards()
        Close()
    End Sub

#End Region

#Region " Custom Subs "

    ''' <summary>
    ''' The first checked radio in order 1 to 8 decides the result. For example, with rad_03
    ''' checked, BackNum becomes 3 and pic_Deck gets pic_03's image.
    ''' </summary>
    Private Sub MadeSelection()
        If rad_01.Checked = True Then
            mod_Main.BackNum = 1
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_01.Image
        ElseIf rad_02.Checked = True Then
            mod_Main.BackNum = 2
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_02.Image
        ElseIf rad_03.Checked = True Then
            mod_Main.BackNum = 3
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_03.Image
        ElseIf rad_04.Checked = True Then
            mod_Main.BackNum = 4
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_04.Image
        ElseIf rad_05.Checked = True Then
            mod_Main.BackNum = 5
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_05.Image
        ElseIf rad_06.Checked = True Then
            mod_Main.BackNum = 6
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_06.Image
        ElseIf rad_07.Checked = True Then
            mod_Main.BackNum = 7
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_07.Image
        ElseIf rad_08.Checked = True Then
            mod_Main.BackNum = 8
            mod_Main.MainForm.pic_Deck.Image = mod_Main.BackForm.pic_08.Image
        End If

        ' This runs even when no radio matched, so CustomCardBack is cleared and cards are
        ' refreshed in every case.
        mod_Main.CustomCardBack = False
        Call RefreshAllCards()
        Close()
    End Sub

#End Region

#Region " Control Actions "

    ''' <summary>
    ''' A single click on a preview only moves the radio selection. It does not change BackNum.
    ''' </summary>
    Private Sub pic_01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_01.Click
        rad_01.Checked = True
    End Sub

    ''' <summary>
    ''' In Windows Forms, Click is raised before DoubleClick, so the matching radio is already
    ''' checked when MadeSelection reads it. The same holds for each preview's pair of handlers
    ''' below.
    ''' </summary>
    Private Sub pic_01_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_01.DoubleClick
        Call MadeSelection()
    End Sub

    Private Sub pic_02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_02.Click
        rad_02.Checked = True
    End Sub

    Private Sub pic_02_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_02.DoubleClick
        Call MadeSelection()
    End Sub

    Private Sub pic_03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_03.Click
        rad_03.Checked = True
    End Sub

    Private Sub pic_03_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_03.DoubleClick
        Call MadeSelection()
    End Sub

    Private Sub pic_04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_04.Click
        rad_04.Checked = True
    End Sub

    Private Sub pic_04_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_04.DoubleClick
        Call MadeSelection()
    End Sub

    Private Sub pic_05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_05.Click
        rad_05.Checked = True
    End Sub

    Private Sub pic_05_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_05.DoubleClick
        Call MadeSelection()
    End Sub

    Private Sub pic_06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_06.Click
        rad_06.Checked = True
    End Sub

    Private Sub pic_06_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_06.DoubleClick
        Call MadeSelection()
    End Sub

    Private Sub pic_07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_07.Click
        rad_07.Checked = True
    End Sub

    Private Sub pic_07_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_07.DoubleClick
        Call MadeSelection()
    End Sub

    Private Sub pic_08_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_08.Click
        rad_08.Checked = True
    End Sub

    Private Sub pic_08_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_08.DoubleClick
        Call MadeSelection()
    End Sub

#End Region

End Class
