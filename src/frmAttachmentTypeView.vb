''' <summary>
''' A form that lists attachment types in a grid, filters them by the description typed into a
''' search box, and runs insert, update and delete actions from an explorer bar. On load it sizes
''' the grid from the parent form's height and fills it. Every explorer bar click ends by refilling
''' the grid with the current search text. The edit form gets the chosen record's identifier through
''' the shared ApplicationVariables.gAttachmentTypeID value, so that value is set before the edit
''' form is shown.
''' </summary>
Public Class frmAttachmentTypeView

#Region " Class Level Variable Declaration "
    ''' <summary>
    ''' Load reads this form's window state and height, and only the constructor that takes a form
    ''' sets it.
    ''' </summary>
    Dim frmParent As System.Windows.Forms.Form
#End Region

#Region "  Form Constructor  "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByRef frm As System.Windows.Forms.Form)
        MyBase.New()
        InitializeComponent()

        Me.frmParent = frm
    End Sub

#End Region

#Region "  Form Events  "

    Private Sub frmAttachmentTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Me.frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            ' Grid height is the parent height minus the group box height minus 130; for example,
            ' a parent of 800 and a group box of 100 give a height of 570.
            Me.dg.Size = New System.Drawing.Size(Me.dg.Size.Width, Me.frmParent.Size.Height - Me.UltraGroupBox1.Height - 130)
        Else
            Me.WindowState = FormWindowState.Normal
            Me.dg.Size = New System.Drawing.Size(Me.dg.Size.Width, Me.frmParent.Size.Height - Me.UltraGroupBox1.Height - 130)
        End If
        ' Places the navigator 5 pixels below the grid's bottom edge, so it has to run after the
        ' grid is resized.
        Me.gridNav.Location = New System.Drawing.Point(Me.dg.Location.X, Me.dg.Location.Y + Me.dg.Size.Height + 5)
        Call PopulateDG("")
    End Sub
#End Region

#Region "  Subs and Functions  "
    Private Sub PopulateDG(ByVal strTypeDescription As String)

        Dim ds As DataSet

        ' Clears the old selection before rebinding, so rows selected in the previous dataset do
        ' not stay selected.
        Me.dg.Selected.Rows.Clear()
        ds = clsDatabaseFunctions.AttachmentTypeGetDataset(strTypeDescription, True)

        ' When the query returns Nothing, the grid keeps its previous data and the navigator keeps
        ' its previous visibility.
        If Not ds Is Nothing Then
            Me.dg.DataSource = ds
            Me.dg.DataBind()
            Me.gridNav.MyGrid = Me.dg
            If ds.Tables(0).Rows.Count > 0 Then
                Me.gridNav.Visible = True
            Else
                Me.gridNav.Visible = False
            End If

        End If

    End Sub


    Private Sub dg_InitializeLayout(ByVal sender As System.Object, _
                                    ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' The hidden first column still holds the identifier that Update and Delete read through
        ' Cells(0).
        Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call PopulateDG(Me.txtType.Text)

    End Sub


    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case Is = "Insert"
                ' An identifier of zero sends the edit form in with no existing record, while
                ' Update sets the active row's identifier.
                ApplicationVariables.gAttachmentTypeID = 0
                Dim frm As New frmAttachmentTypeEdit()
                Call frm.ShowDialog()
                frm.Dispose()
            Case Is = "Update"
                Try
                    If Me.dg.ActiveRow IsNot Nothing Then
                        Dim obj As Object
                        obj = Me.dg.ActiveRow.Cells(0).Value
                        ' If the cell value cannot convert to an integer, the Catch block resets
                        ' the identifier to zero and logs the error.
                        ApplicationVariables.gAttachmentTypeID = CInt(obj)

                        Dim frm As New frmAttachmentTypeEdit()
                        Call frm.ShowDialog()
                        frm.Dispose()
                    End If
                Catch ex As Exception
                    ApplicationVariables.gAttachmentTypeID = 0
                    clsGeneralMethods.WriteToLogFile("UpdateAttachmentType", ex.Message)
                End Try

            Case Is = "Delete"

                If Me.dg.ActiveRow IsNot Nothing Then
                    Dim obj As Object
                    Dim ret As Object

                    ret = MsgBox("Are you sure you want to delete Attachment Type?", MsgBoxStyle.OkCancel, _
                                 "Deleting Attachment Type")

                    If ret = MsgBoxResult.Ok Then
                        obj = Me.dg.ActiveRow.Cells(0).Value
                        Try
                            ' Passes False to a status update instead of removing the record. Any
                            ' failure is logged and shown to the user.
                            clsDatabaseFunctions.AttachmentTypeUpdateStatus(CInt(obj), False)
                        Catch ex As Exception
                            clsGeneralMethods.WriteToLogFile("DeleteAttachmentType", ex.Message)
                            MsgBox("Attachment Type could not be deleted: " & ex.Message, MsgBoxStyle.Exclamation, _
                                   "Deleting Attachment Type")
                        End Try
                    End If
                End If
        End Select
        ' Runs after every item click, including unmatched item texts and a cancelled delete, so
        ' inserts and updates appear under the current filter.
        Call PopulateDG(Me.txtType.Text)
    End Sub

#End Region

End Class
