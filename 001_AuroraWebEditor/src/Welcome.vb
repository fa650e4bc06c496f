''' <summary>
''' Startup dialog. The caller reads SelectedOption after the dialog closes to learn how to begin.
''' </summary>
Public Class Welcome

    ''' <summary>
    ''' The choice is set before Close so it is already there when the caller reads it.
    ''' </summary>
    Public Sub SelectTemplate() 'this function will return the users option for opening the page from a selected template option
        On Error Resume Next
        Me.SelectedOption = 1 'number 1 was pre-selected, because the user chose to open a page from a template
        Me.Close() 'close this welcome screen
    End Sub

    Public Sub SelectNewBlank() 'this function will return the users option for starting a new, blank page
        On Error Resume Next
        Me.SelectedOption = 2 'number 2 was pre-selected, because the user chose to start a new, blank page
        Me.Close() 'close this welcome screen
    End Sub

    Public Sub SelectNewOpen() 'this function will return the users option for opening an existing page
        On Error Resume Next
        Me.SelectedOption = 3 'number 3 was pre-selected, because the user chose to open an existing page
        Me.Close() 'close this welcome screen
    End Sub

    ''' <summary>
    ''' 0 means closed without a choice, 1 a template, 2 a blank page and 3 an existing page. 0 is
    ''' also the Integer default, so closing by the title bar leaves 0 when nothing was picked.
    ''' </summary>
    Public SelectedOption As Integer
    'distingush, which way do they want to open up, from the template, a new site, or an existing website

    Private Sub chkShowWelcomeScreen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowWelcomeScreen.CheckedChanged
        'change the registry settings
        If chkShowWelcomeScreen.Checked = True Then
            ' The setting is written every time the box is toggled, not when the dialog closes.
            SaveSetting("Aurora Web Editor", "Settings", "StartupSetting", "0") 'startup setting: 0 (the default choice, which is show startup screen)

        Else
            ' Only "0" and "2" are ever written from here.
            SaveSetting("Aurora Web Editor", "Settings", "StartupSetting", "2") 'arbitary number, meaning to do nothing at startup (set a non-existant startup number)
        End If
    End Sub

    ''' <summary>
    ''' This also runs on Esc, since cmdCancel is the form's CancelButton.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.SelectedOption = 0 'zero was pre-selected, tehrefore the user did not choose an option!
        Me.Close() 'close this welcome screen
    End Sub

    ''' <summary>
    ''' The picture, title and caption all call the same method, so the whole row acts as one link.
    ''' </summary>
    Private Sub picStartNewFromTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStartNewFromTemplate.Click
        Me.SelectTemplate() 'begin the function
    End Sub

    Private Sub lblStartNewFromTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartNewFromTemplate.Click
        Me.SelectTemplate() 'begin the function
    End Sub

    Private Sub lblStartNewFromTemplateCaption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartNewFromTemplateCaption.Click
        Me.SelectTemplate() 'begin the function
    End Sub

    Private Sub lblStartNewBlank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartNewBlank.Click
        Me.SelectNewBlank() 'begin the function
    End Sub

    Private Sub picStartNewBlank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStartNewBlank.Click
        Me.SelectNewBlank() 'begin the function
    End Sub

    Private Sub lblStartNewBlankCaption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartNewBlankCaption.Click
        Me.SelectNewBlank() 'begin the function
    End Sub

    Private Sub lblStartOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartOpen.Click
        Me.SelectNewOpen() 'begin the function
    End Sub

    Private Sub picStartOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStartOpen.Click
        Me.SelectNewOpen() 'begin the function
    End Sub

    Private Sub lblStartOpenCaption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartOpenCaption.Click
        Me.SelectNewOpen() 'begin the function
    End Sub
End Class
