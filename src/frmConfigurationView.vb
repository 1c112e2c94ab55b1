''' <summary>
''' Lists configuration entries in a grid filtered by the key, value and PC text boxes, and opens
''' frmConfigurationEdit to add or change them. On load it copies the parent form's maximized or
''' normal state, sizes the grid from the parent's height, then fills it. Search and every
''' explorer-bar click refill the grid. The selected key reaches the edit dialog through the shared
''' gConfigurationKey, set before the dialog opens.
''' </summary>
Public Class frmConfigurationView
    Dim frmParent As Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Load reads frmParent, so this constructor supplies the parent whose state and height the
    ''' form copies.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frmParent = frm
    End Sub

    Private Sub frmConfigurations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        ' With a parent 800 high and a group box 100 high, the grid becomes 565 high.
        dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

        PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)
    End Sub


    Private Sub PopulateDG(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String)
        Dim ds As DataSet = clsDatabaseFunctions.ConfigurationGetDataset(strKey, strValue, strPC)
        dg.DataSource = ds
        dg.DataBind()
        ' The navigator is rebound after each fill so it follows the new data.
        gridNav.MyGrid = dg
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' This expects at least three columns in the first band.
        dg.DisplayLayout.Bands(0).Columns(0).Width = 100
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Text
                Case "Insert"
                    ' An empty key is passed to the edit dialog for a new entry.
                    gConfigurationKey = ""
                    Using frmE As New frmConfigurationEdit
                        frmE.ShowDialog()
                    End Using
                Case "Update"
                    Try
                        ' With no active row this throws, and the key is cleared instead.
                        Dim k = dg.ActiveRow.Cells(0).Value
                        gConfigurationKey = CStr(k)
                    Catch ex As Exception
                        gConfigurationKey = ""
                    End Try
                    Using frmE As New frmConfigurationEdit
                        frmE.ShowDialog()
                    End Using
            End Select
            ' The grid refreshes after any item click, including unmatched items.
            PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
