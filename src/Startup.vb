''' <summary>
''' Starts the program: the Document Browser, or with "options A I T" the UtilityToolbar Options
''' dialog, whose three values are written to standard output after OK.
''' </summary>
Module Startup

    Sub Main(ByVal args() As String)
        If args.Length > 0 AndAlso args(0) = "options" Then
            Dim options As New UtilityToolbarOptions
            options.UtilityToolbarAppearance = Number(args, 1)
            options.UtilityToolbarIcons = Number(args, 2)
            options.UtilityToolbarText = Number(args, 3)
            If options.ShowDialog() = DialogResult.OK Then
                Console.WriteLine("UtilityToolbarAppearance={0} UtilityToolbarIcons={1} UtilityToolbarText={2}",
                    options.UtilityToolbarAppearance, options.UtilityToolbarIcons, options.UtilityToolbarText)
            End If
        Else
            Application.Run(New DocBrowser)
        End If
    End Sub

    ' A missing number is 0.
    Private Function Number(ByVal args() As String, ByVal index As Integer) As Integer
        If args.Length > index Then Return CInt(args(index))
        Return 0
    End Function

End Module
