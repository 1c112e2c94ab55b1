Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on an STA thread, answers the dialogs and message boxes they open, and
''' gives a test a fresh database with the start-up defaults seeded.
''' </summary>
Public Module Ui

    ''' <summary>The texts of the message boxes shown since the last Run, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next message boxes; Yes when empty.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    ''' <summary>Runs action on a new STA thread with a timer that answers dialogs; rethrows its exception.</summary>
    Public Sub Run(ByVal action As Action)
        Dim err As Exception = Nothing
        Messages.Clear()
        Dim t As New Thread(Sub()
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, AddressOf Tick
                                timer.Start()
                                Try
                                    action()
                                Catch ex As Exception
                                    err = ex
                                Finally
                                    timer.Dispose()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(90000) Then Throw New TimeoutException("The form did not finish")
        handlers.Clear()
        Answers.Clear()
        If err IsNot Nothing Then Throw New TargetInvocationException(err)
    End Sub

    ''' <summary>The next time a form of type T is shown, handler runs on it once.</summary>
    Public Sub OnShown(Of T As Form)(ByVal handler As Action(Of T))
        handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) handler(CType(f, T))))
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse f.IsDisposed Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
                Continue For
            End If
            Dim i As Integer = handlers.FindIndex(Function(h) h.Key Is f.GetType())
            If i >= 0 Then
                Dim h As Action(Of Form) = handlers(i).Value
                handlers.RemoveAt(i)
                ' Run after this tick: Mono doesn't tick the timer again inside its own handler, so a message box
                ' that the handler opens would never be answered.
                f.BeginInvoke(New Action(Sub() h(f)))
            End If
        Next
    End Sub

    ''' <summary>Calls a private or friend member of the program's code by name.</summary>
    Public Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        Dim m As MethodInfo = t.GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Return m.Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function

    ''' <summary>The next time a dialog of type T shows, fill runs on it and its Save/Exit button is clicked; a
    ''' dialog that stays open is then closed. This runs after the timer's tick, so that message boxes are answered.</summary>
    Public Sub SaveDialog(Of T As Form)(ByVal fill As Action(Of T))
        OnShown(Of T)(Sub(f) f.BeginInvoke(New Action(Sub()
                                                          fill(f)
                                                          CType(f.Controls.Find("btnSaveExit", True)(0), Button).PerformClick()
                                                          If f.Visible Then f.Close()
                                                      End Sub)))
    End Sub

    ''' <summary>Clicks the shown explorer-bar item with that text, as a user does.</summary>
    Public Sub ClickItem(ByVal bar As Control, ByVal text As String)
        bar.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>The texts of one column of a grid's or combo's rows.</summary>
    Public Function Column(ByVal rows As Infragistics.Win.UltraWinGrid.RowsCollection, ByVal index As Integer) As List(Of String)
        Return rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Select(Function(r) CStr(r.Cells(index).Value)).ToList()
    End Function

End Module

''' <summary>A fresh test database (the ConnectionString of this project's App.config), made by the program's own
''' create routines and seeded by mdlStartUp's defaults.</summary>
Public Module Db

    Public ReadOnly Property Cnx As String
        Get
            Return Configuration.ConfigurationManager.AppSettings("ConnectionString")
        End Get
    End Property

    Public Sub Fresh()
        Dim b As New SqlClient.SqlConnectionStringBuilder(Cnx)
        Npgsql.NpgsqlConnection.ClearAllPools()
        b.InitialCatalog = "master"
        SQLHelper.ExecuteNonQuery(b.ConnectionString, CommandType.Text, "DROP DATABASE IF EXISTS " & New SqlClient.SqlConnectionStringBuilder(Cnx).InitialCatalog & " WITH (FORCE)", Nothing)
        Dim err As String = ""
        Dim c As New SqlClient.SqlConnectionStringBuilder(Cnx)
        Assert.True(NetAdvantage.clsDatabaseFunctions.CreateDatabaseForEnterprise(err, c.DataSource, c.InitialCatalog, c.UserID, c.Password), err)
        Assert.True(NetAdvantage.clsDatabaseFunctions.RunCreateScriptsForSingleEnterprise(err, Cnx), err)
        Ui.Invoke(GetType(NetAdvantage.mdlStartUp), "LoadProgramDefaults")
    End Sub

    Public Function Scalar(ByVal sql As String) As Object
        Return SQLHelper.ExecuteScalar(Cnx, CommandType.Text, sql, Nothing)
    End Function

End Module
