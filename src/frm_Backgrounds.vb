''' <summary>
''' Lets the user pick one of twelve preset backgrounds, each shown as a picture box paired with a
''' radio button. On load, the shared Background number from 1 to 12 checks the matching radio
''' button. Clicking a picture checks its button, and OK or a double-click on a picture commits the
''' choice through MakeSelection. Committing writes the chosen number back to Background, copies the
''' image from the matching picture box on BackgroundForm onto MainForm, refreshes all cards, clears
''' CustomBackground and closes the form. Cancel only refreshes the cards and closes, leaving
''' Background as it was.
''' </summary>
Public Class frm_Backgrounds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run here, before Load, so the rad_ and pic_Background_ controls
    ''' exist when the handlers below touch them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shows the current selection, so Background 3 checks rad_03. A value outside 1 to 12, such as
    ''' 0, matches no case, so this handler checks no button and a later OK falls through
    ''' MakeSelection without changing the background.
    ''' </summary>
    Private Sub frm_Backgrounds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case Background
            Case 1
                rad_01.Checked = True
            Case 2
                rad_02.Checked = True
            Case 3
                rad_03.Checked = True
            Case 4
                rad_04.Checked = True
            Case 5
                rad_05.Checked = True
            Case 6
                rad_06.Checked = True
            Case 7
                rad_07.Checked = True
            Case 8
                rad_08.Checked = True
            Case 9
                rad_09.Checked = True
            Case 10
                rad_10.Checked = True
            Case 11
                rad_11.Checked = True
            Case 12
                rad_12.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' OK commits whichever button is checked; applying the choice and closing the form both happen
    ''' in MakeSelection.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        MakeSelection()
    End Sub

    ''' <summary>
    ''' Cancel leaves Background and MainForm's image untouched but still calls RefreshAllCards
    ''' before closing, so the cards are redrawn on either exit.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        RefreshAllCards()
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is the commit step shared by OK and every picture double-click. It reads the radio
    ''' buttons instead of taking an argument, so the caller must have checked the wanted button
    ''' first.
    ''' </summary>
    Private Sub MakeSelection()

        ' Select Case True runs the first case whose Checked is True, testing rad_01 through
        ' rad_12 in order. If two were checked, the lower number would win. If none is checked, no
        ' case runs and Background and the image stay as they were.
        Select Case True

            Case rad_01.Checked
                Background = 1
                ' The image is taken from BackgroundForm's picture box with the same number, so
                ' the number stored in Background and the picture shown on MainForm stay matched.
                MainForm.BackgroundImage = BackgroundForm.pic_Background_01.Image
            Case rad_02.Checked
                Background = 2
                MainForm.BackgroundImage = BackgroundForm.pic_Background_02.Image
            Case rad_03.Checked
                Background = 3
                MainForm.BackgroundImage = BackgroundForm.pic_Background_03.Image
            Case rad_04.Checked
                Background = 4
                MainForm.BackgroundImage = BackgroundForm.pic_Background_04.Image
            Case rad_05.Checked
                Background = 5
                MainForm.BackgroundImage = BackgroundForm.pic_Background_05.Image
            Case rad_06.Checked
                Background = 6
                MainForm.BackgroundImage = BackgroundForm.pic_Background_06.Image
            Case rad_07.Checked
                Background = 7
                MainForm.BackgroundImage = BackgroundForm.pic_Background_07.Image
            Case rad_08.Checked
                Background = 8
                MainForm.BackgroundImage = BackgroundForm.pic_Background_08.Image
            Case rad_09.Checked
                Background = 9
                MainForm.BackgroundImage = BackgroundForm.pic_Background_09.Image
            Case rad_10.Checked
                Background = 10
                MainForm.BackgroundImage = BackgroundForm.pic_Background_10.Image
            Case rad_11.Checked
                Background = 11
                MainForm.BackgroundImage = BackgroundForm.pic_Background_11.Image
            Case rad_12.Checked
                Background = 12
                MainForm.BackgroundImage = BackgroundForm.pic_Background_12.Image

        End Select

        ' These three steps run whether or not a case matched: the cards are refreshed,
        ' CustomBackground is set to False and the form closes.
        RefreshAllCards()
        CustomBackground = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' A single click only checks the matching radio button; nothing is applied until OK or a
    ''' double-click.
    ''' </summary>
    Private Sub pic_Background_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_01.Click
        rad_01.Checked = True
    End Sub

    ''' <summary>
    ''' Windows Forms raises Click before DoubleClick, so rad_01 is already checked when
    ''' MakeSelection reads the buttons, and picture 01 is the one applied.
    ''' </summary>
    Private Sub pic_Background_01_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_01.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_02.Click
        rad_02.Checked = True
    End Sub

    Private Sub pic_Background_02_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_02.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_03.Click
        rad_03.Checked = True
    End Sub

    Private Sub pic_Background_03_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_03.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_04.Click
        rad_04.Checked = True
    End Sub

    Private Sub pic_Background_04_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_04.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_05.Click
        rad_05.Checked = True
    End Sub

    Private Sub pic_Background_05_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_05.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_06.Click
        rad_06.Checked = True
    End Sub

    Private Sub pic_Background_06_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_06.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_07.Click
        rad_07.Checked = True
    End Sub

    Private Sub pic_Background_07_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_07.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_08.Click
        rad_08.Checked = True
    End Sub

    Private Sub pic_Background_08_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_08.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_09.Click
        rad_09.Checked = True
    End Sub

    Private Sub pic_Background_09_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_09.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_10.Click
        rad_10.Checked = True
    End Sub

    Private Sub pic_Background_10_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_10.DoubleClick
        MakeSelection()
    End Sub

    Private Sub pic_Background_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_11.Click
        rad_11.Checked = True
    End Sub

    Private Sub pic_Background_11_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_11.DoubleClick
        MakeSelection()
    End Sub

    ''' <summary>
    ''' This follows the same click-to-check pattern as the other pictures, here for number 12.
    ''' </summary>
    Private Sub pic_Background_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_Background_12.Click
        rad_12.Checked = True
    End Sub

    ''' <summary>
    ''' Double-clicking picture 12 commits it through the same path, relying on the Click just
    ''' before it having checked rad_12.
    ''' </summary>
    Private Sub pic_Background_12_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_Background_12.DoubleClick
        MakeSelection()
    End Sub
End Class
