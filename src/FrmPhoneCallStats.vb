Public Class FrmPhoneCallStats

    'parent form for sizing purposes
    Private frmParent As Form

    'constructor to handle the pass-in frm
    Public Sub New(ByRef frm As Form)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'save parent form
        frmParent = frm
    End Sub

    'empty constructor
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only the New(frm) constructor sets frmParent; without it the form keeps its designer size.
    ''' </summary>
    Private Sub FrmPhoneCallStats_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'set the datasource
        dgCall.DataSource = clsDatabaseFunctions.GetUserCallStats

        'bind to the grid
        dgCall.DataBind()

        'set the grid nav object
        gridNav.MyGrid = dgCall

        'size this form to the parent form size
        If frmParent Is Nothing Then Return
        If frmParent.WindowState = FormWindowState.Maximized Then       'if the parent form is maximized, this form should be too
            Me.WindowState = FormWindowState.Maximized
            ' dgCall is anchored on all sides, so growing the group box stretches the grid, and
            ' the nav control below must be placed after this. For example, a parent height of 900
            ' and stats height of 83 give 900 - 83 - 70 = 747, so the grid grows from 596 to 673
            ' and the nav sits at Y 697.
            UltraGroupBox1.Size = New Size(UltraGroupBox1.Size.Width, frmParent.Size.Height - UcCallStats1.Height - 70)     'resize the lower group box so everything shows

            'reposition the nav control
            gridNav.Location = New Point(dgCall.Location.X, dgCall.Location.Y + dgCall.Height + 5)
        Else        'the parent form isn't maximized, so size this one to fit the parent form
            Me.WindowState = FormWindowState.Normal
            UltraGroupBox1.Size = New Size(UltraGroupBox1.Size.Width, frmParent.Size.Height - UcCallStats1.Height - 85)     'resize the lower group box so everything shows

            'reposition the nav control
            gridNav.Location = New Point(dgCall.Location.X, dgCall.Location.Y + dgCall.Height + 5)
        End If
    End Sub

    Private Sub dgCall_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgCall.InitializeLayout
        ' Column keys must match the names exposed by the bound source.
        dgCall.DisplayLayout.Bands(0).Columns("vwAllUserStatsDataSet").Hidden = True
        dgCall.DisplayLayout.Bands(0).Columns("vwAllUserStatsRow").Hidden = True

        'auto fit the columns
        dgCall.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub

End Class
