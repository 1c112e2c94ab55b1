' Edits one department record through a form that reads and writes the shared
' ApplicationVariables.gDepartmentID. On load it fills the code and name boxes from that ID; on
' save it looks up the code, then inserts, updates or refuses. After a save, gDepartmentID holds
' the saved row's ID when the form closes.
Imports PhoneMonitoringBF

Public Class frmDepartmentEdit

    Dim mode As FormMode
    ''' <summary>
    ''' Set only by PopulateForm, so it stays empty when no department was loaded.
    ''' </summary>
    Dim m_strDepartmentCode As String = ""

    Public Enum FormMode
        Create
        Edit
    End Enum

    Public Sub New(ByVal m As FormMode)
        InitializeComponent()
        Me.mode = m
    End Sub

    Private Sub frmDepartmentEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call PopulateForm(ApplicationVariables.gDepartmentID)
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)
        ' An ID of 0 means no department is selected, so the boxes stay blank.
        If intID = 0 Then Exit Sub

        Dim ds As New xDepartmentDataSet
        Dim dadp As New xDepartmentDataAdapter

        dadp.Fill(ds, intID)

        With ds.Tables(0)
            txtDepartmentCode.Text = .Rows(0).Item(1)
            m_strDepartmentCode = .Rows(0).Item(1)
            txtDepartmentName.Text = .Rows(0).Item(2)
        End With
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(txtDepartmentCode.Text) Or String.IsNullOrEmpty(txtDepartmentName.Text) Then
            MsgBox("Please fill in the fields.", MsgBoxStyle.Exclamation, "Data Error")
            Exit Sub
        End If

        Dim ds As DataSet

        'check if department already exist
        If m_strDepartmentCode.Length > 0 Then
            ' When a department was loaded, the lookup uses its original code, so a changed code
            ' still finds the same row.
            ds = clsDatabaseFunctions.DepartmentGetDataset(m_strDepartmentCode, "", True)
        Else
            ds = clsDatabaseFunctions.DepartmentGetDataset(txtDepartmentCode.Text, "", True)
        End If

        If ds.Tables(0).Rows.Count >= 1 Then
            ApplicationVariables.gDepartmentID = ds.Tables(0).Rows(0).Item(0)
        Else
            ApplicationVariables.gDepartmentID = 0
        End If

        ' No match inserts. A match in Edit mode updates that row. A match in Create mode is a
        ' duplicate, so the form stays open.
        If ApplicationVariables.gDepartmentID = 0 Then
            clsDatabaseFunctions.DepartmentInsert(txtDepartmentCode.Text, txtDepartmentName.Text, True)
        ElseIf mode = FormMode.Edit Then
            clsDatabaseFunctions.DepartmentUpdate(ApplicationVariables.gDepartmentID, txtDepartmentCode.Text, txtDepartmentName.Text)
        Else
            MsgBox("Department Code already existed!", MsgBoxStyle.Exclamation, "Insert/Update Department")
            txtDepartmentCode.Select()
            Exit Sub
        End If

        'get the department ID and return it the textbox/dropdown
        ds.Clear()
        ' Querying by the saved code and name gives the ID of the row just written, including a
        ' new insert.
        ds = clsDatabaseFunctions.DepartmentGetDataset(txtDepartmentCode.Text, txtDepartmentName.Text, True)
        ApplicationVariables.gDepartmentID = ds.Tables(0).Rows(0).Item(0)

        Me.Close()
    End Sub
End Class
