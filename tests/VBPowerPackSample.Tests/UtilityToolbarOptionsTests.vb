''' <summary>
''' Checks that UtilityToolbarOptions loads its three values into the option buttons and hands back
''' the user's choice after OK. The dialog is driven from a WhenShown timer because ShowDialog
''' blocks.
''' </summary>
Public Class UtilityToolbarOptionsTests

    <Fact>
    Public Sub LoadChecksTheValuesSetAndOkReturnsTheUsersChoice()
        Using options As New UtilityToolbarOptions
            options.UtilityToolbarAppearance = 1
            options.UtilityToolbarIcons = 0
            options.UtilityToolbarText = 1
            Dim loaded As Boolean() = Nothing
            WhenShown(Of UtilityToolbarOptions)(
                Sub(dialog)
                    ' Appearance 1, Icons 0 and Text 1 load as optFlat, optSmall and
                    ' optSelectiveText. Clicking optLarge and optNoText then gives Icons 1 and
                    ' Text 2, and Appearance stays 1.
                    loaded = {dialog.optFlat.Checked, dialog.optSmall.Checked, dialog.optSelectiveText.Checked}
                    dialog.optLarge.PerformClick()
                    dialog.optNoText.PerformClick()
                    dialog.btnOK.PerformClick()
                End Sub)
            Assert.Equal(DialogResult.OK, options.ShowDialog())
            Assert.Equal({True, True, True}, loaded)
            Assert.Equal(1, options.UtilityToolbarAppearance)
            Assert.Equal(1, options.UtilityToolbarIcons)
            Assert.Equal(2, options.UtilityToolbarText)
        End Using
    End Sub

    <Fact>
    Public Sub ValuesOutOfRangeSelectNormalSmallAndNoTextButton()
        Using options As New UtilityToolbarOptions
            options.UtilityToolbarAppearance = 5
            options.UtilityToolbarIcons = -1
            options.UtilityToolbarText = 3
            ' Show, unlike ShowDialog, loads the dialog without blocking, so the checks can run
            ' right after it.
            options.Show()
            Assert.True(options.optNormal.Checked)
            Assert.True(options.optSmall.Checked)
            Assert.False(options.optShowText.Checked OrElse options.optSelectiveText.Checked OrElse options.optNoText.Checked)
        End Using
    End Sub

End Class
