' Shows departments in a grid, filters them by code and name, and runs insert, update and delete
' from an explorer bar. Load sizes the grid against the parent form and fills it, and every search
' or bar action refills it through PopulateDG. The hidden first column of the active row supplies
' the department key, which is stored in ApplicationVariables.gDepartmentID before the edit dialog
' is built.
Imports System.Windows.Forms
Imports System.Data

Public Class frmDepartmentView

    ''' <summary>
    ''' The parent form whose window state and height the Load handler copies; only the constructor
    ''' that takes a form sets it.
    ''' </summary>
    Private frmParent As Form


    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        frmParent = frm
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmDepartmentView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            ' Both branches use the same height. For example, a parent 800 high with a 100-high
            ' group box gives 800 - 100 - 135 = 565.
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        Else
            Me.WindowState = FormWindowState.Normal
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        End If
        ' The navigator is placed after the resize, so it sits 5 pixels below the grid's new
        ' bottom edge.
        gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

        PopulateDG("", "")
    End Sub


    Private Sub PopulateDG(ByVal strDepartmentCode As String, ByVal strDepartmentName As String)
        Dim MyDS As DataSet
        ' Clearing the selection before rebinding stops rows from the previous result from staying
        ' selected.
        dg.Selected.Rows.Clear()

        MyDS = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode, strDepartmentName, True)


        ' When no dataset comes back, the grid keeps its earlier rows and the navigator keeps its
        ' visibility.
        If Not MyDS Is Nothing Then
            dg.DataSource = MyDS
            dg.DataBind()
            'Because Navigator must be binded to an already filled grid, you have to set the Grid property 
            'of the navigator here (i.e., just after you do a Me.PopulateGrid()), not in the Load event
            Me.gridNav.MyGrid() = Me.dg


            ' The navigator is hidden whenever the first table has no rows.
            If MyDS.Tables(0).Rows.Count > 0 Then
                Me.gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If
        End If
    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedSoft

        ' Column 0 holds the key that Update and Delete read, so it is hidden rather than removed.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 200
        dg.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtDepartmentCode.Text, txtDepartmentName.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strKey As String
        Dim frmDepartment As frmDepartmentEdit
        ' Items are matched by their displayed text, so renaming an item makes its case stop
        ' running.
        strKey = e.Item.Text

        Select Case strKey
            Case "Insert"
                ' The ID is reset to 0 before the dialog opens in Create mode.
                ApplicationVariables.gDepartmentID = 0
                frmDepartment = New frmDepartmentEdit(frmDepartmentEdit.FormMode.Create)
                frmDepartment.ShowDialog()
                frmDepartment.Dispose()
            Case "Update"
                Try
                    If Not dg.ActiveRow Is Nothing Then
                        Dim objPkey As Object
                        objPkey = dg.ActiveRow.Cells(0).Value
                        ' If CInt fails on the cell value, the Catch resets the ID to 0 and logs
                        ' the message.
                        ApplicationVariables.gDepartmentID = CInt(objPkey)
                        frmDepartment = New frmDepartmentEdit(frmDepartmentEdit.FormMode.Edit)
                        frmDepartment.ShowDialog()
                        frmDepartment.Dispose()
                    End If
                Catch ex As Exception
                    ApplicationVariables.gDepartmentID = 0
                    clsGeneralMethods.WriteToLogFile("DepartmentViewUpdtRightMnu", ex.Message)
                End Try

            Case "Delete"
                If Not dg.ActiveRow Is Nothing Then
                    ' Only Ok runs the status update, which passes False instead of removing the
                    ' row. Cancel leaves the data unchanged.
                    Dim oReturn As Object = MsgBox("Are you sure you want to delete Department?", MsgBoxStyle.OkCancel, "Deleting Department")
                    Select Case oReturn
                        Case MsgBoxResult.Ok
                            Dim objPkey As Object
                            objPkey = dg.ActiveRow.Cells(0).Value
                            Try
                                clsDatabaseFunctions.DepartmentUpdateStatus(CInt(objPkey), False)
                            Catch ex As Exception
                                clsGeneralMethods.WriteToLogFile("DepartmentDeleteMnu", ex.Message)
                                MsgBox("The Department could not be deleted.", MsgBoxStyle.Exclamation, "Deleting Department")
                            End Try
                    End Select

                End If

        End Select

        ' The grid refreshes after every item, even after Cancel, but only the code filter is
        ' reapplied and the name text is dropped.
        PopulateDG(txtDepartmentCode.Text, "")

    End Sub

End Class
