''' <summary>
''' Help window that pairs a topic list with a picture and a checkbox tied to the ShowBasics
''' setting. Load selects the first topic and sets the checkbox from the setting. Changing the
''' checkbox writes the inverse value back and saves it at once.
''' </summary>
Public Class Basics

    Private Sub Basics_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        HelpItems.Items(0).Selected = True
        ' A ShowBasics of 1 leaves the box unchecked and 0 checks it; any other value keeps the
        ' designer's state.
        If My.Settings.ShowBasics = 1 Then
            CheckBox1.Checked = False
        ElseIf My.Settings.ShowBasics = 0 Then
            CheckBox1.Checked = True
        End If

    End Sub

    Private Sub HelpItems_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles HelpItems.SelectedIndexChanged
        '' Leave the On Error Resume Next so nothing stupid can happen.
        On Error Resume Next

        ' The first selected item in this order wins; with nothing selected the current image
        ' stays.
        If HelpItems.Items(0).Selected = True Then
            HelpImage.Image = My.Resources._01

        ElseIf HelpItems.Items(1).Selected = True Then
            HelpImage.Image = My.Resources._02

        ElseIf HelpItems.Items(2).Selected = True Then
            HelpImage.Image = My.Resources._03

        ElseIf HelpItems.Items(3).Selected = True Then
            HelpImage.Image = My.Resources._04

        ElseIf HelpItems.Items(4).Selected = True Then
            HelpImage.Image = My.Resources._05

        ElseIf HelpItems.Items(5).Selected = True Then
            HelpImage.Image = My.Resources._06

        End If
    End Sub


    ''' <summary>
    ''' Also raised from Load, saving the same value back; not while InitializeComponent sets the designer default.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        ' Checked stores 0 and unchecked stores 1, the mapping Load reads back.
        If CheckBox1.Checked = True Then
            My.Settings.ShowBasics = 0
            My.Settings.Save()
        ElseIf CheckBox1.Checked = False Then
            My.Settings.ShowBasics = 1
            My.Settings.Save()
        End If
    End Sub
End Class
