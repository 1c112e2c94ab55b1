' Stand-in for Crystal Reports (a renderer that can't be had): no .rpt file is read; the viewer shows the
' report's text objects that are not suppressed and the rows of the data source that the program set.
Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Private ReadOnly mDefinition As New ReportDefinition
        Private mFileName As String = ""
        Private mData As DataTable

        ' Only the name is kept: the layout of the .rpt file is not read.
        Public Sub Load(ByVal filename As String)
            mFileName = filename
        End Sub

        Public ReadOnly Property FileName() As String
            Get
                Return mFileName
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return mDefinition
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            mData = dataSet.Tables(0)
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            mData = dataTable
        End Sub

        ' Lets go of the loaded file and its rows.
        Public Sub Close()
            mFileName = ""
            mData = Nothing
        End Sub

        Friend ReadOnly Property Data() As DataTable
            Get
                Return mData
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly mObjects As New ReportObjects

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return mObjects
            End Get
        End Property
    End Class

    Public Class ReportObjects
        Friend ReadOnly Items As New List(Of TextObject)

        ' With no .rpt design, a text object comes into being the first time its name is asked for.
        Default Public ReadOnly Property Item(ByVal name As String) As TextObject
            Get
                Dim obj As TextObject = Items.Find(Function(t) String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase))
                If obj Is Nothing Then
                    obj = New TextObject(name)
                    Items.Add(obj)
                End If
                Return obj
            End Get
        End Property
    End Class

    Public Class TextObject
        Private ReadOnly mFormat As New ObjectFormat

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name() As String
        Public Property Text() As String = ""
        Public Property Left() As Integer
        Public Property Top() As Integer

        Public ReadOnly Property ObjectFormat() As ObjectFormat
            Get
                Return mFormat
            End Get
        End Property
    End Class

    Public Class ObjectFormat
        Public Property EnableSuppress() As Boolean
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>
    ''' Shows the report named by ReportSource: its file name, its text objects that are not
    ''' suppressed, and the rows of its data source in a read-only grid.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly pnlHeader As New FlowLayoutPanel
        Private ReadOnly grdRows As New DataGridView

        Public Sub New()
            pnlHeader.Dock = DockStyle.Top
            pnlHeader.AutoSize = True
            grdRows.Dock = DockStyle.Fill
            grdRows.ReadOnly = True
            grdRows.AllowUserToAddRows = False
            grdRows.AllowUserToDeleteRows = False
            Controls.Add(grdRows)
            Controls.Add(pnlHeader)
        End Sub

        Public Property ReportSource() As Object
        Public Property ActiveViewIndex() As Integer
        Public Property SelectionFormula() As String = ""
        Public Property ViewTimeSelectionFormula() As String = ""

        Public Overrides Sub Refresh()
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            pnlHeader.Controls.Clear()
            grdRows.DataSource = Nothing
            If rpt IsNot Nothing Then
                Dim title As String = rpt.FileName.Split("\"c, "/"c).Last()
                pnlHeader.Controls.Add(New Label With {.Text = title.Replace(".rpt", ""), .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
                For Each obj As CrystalDecisions.CrystalReports.Engine.TextObject In rpt.ReportDefinition.ReportObjects.Items
                    If Not obj.ObjectFormat.EnableSuppress Then pnlHeader.Controls.Add(New Label With {.Text = obj.Text, .AutoSize = True})
                Next
                grdRows.DataSource = rpt.Data
                grdRows.AutoResizeColumns()
            End If
            MyBase.Refresh()
        End Sub
    End Class

End Namespace
