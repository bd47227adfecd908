''' <summary>
''' Form used with the UtilityToolbar control
''' </summary>
Public Class UtilityToolbarOptions

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Declared variables to hold UtilityToolbar options
    Dim utAppearance%, utIcons%, utText%

    ''' <summary>
    ''' 0 for normal buttons, 1 for flat buttons
    ''' </summary>
    Public Property UtilityToolbarAppearance() As Integer
        Get
            ' Get reads the radio buttons, not the stored field, so after the dialog closes it
            ' returns the user's choice.
            If optFlat.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Integer)
            ' Stored only; the buttons take this value when Load runs, and Get ignores it until
            ' then.
            utAppearance = Value
        End Set
    End Property

    ''' <summary>
    ''' 0 for small icons, 1 for large icons
    ''' </summary>
    Public Property UtilityToolbarIcons() As Integer
        Get
            If optLarge.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Integer)
            utIcons = Value
        End Set
    End Property

    ''' <summary>
    ''' 0 designates showing all text, 1 designates showing
    ''' selective text, 2 designates no text at all.
    ''' </summary>
    Public Property UtilityToolbarText() As Integer
        Get
            If (optShowText.Checked) Then
                Return 0
            ElseIf (optSelectiveText.Checked) Then
                Return 1
            ElseIf (optNoText.Checked) Then
                Return 2
            End If
        End Get
        Set(ByVal Value As Integer)
            utText = Value
        End Set
    End Property

    Private Sub UtilityToolbarOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any value other than 1 selects Normal.
        If utAppearance = 1 Then
            optFlat.Checked = True
        Else
            optNormal.Checked = True
        End If

        ' Any value other than 1 selects Small.
        If utIcons = 1 Then
            optLarge.Checked = True
        Else
            optSmall.Checked = True
        End If

        ' A value outside 0 to 2 leaves every Text button unchecked.
        If utText = 0 Then
            optShowText.Checked = True
        ElseIf utText = 1 Then
            optSelectiveText.Checked = True
        ElseIf utText = 2 Then
            optNoText.Checked = True
        End If
    End Sub
End Class
