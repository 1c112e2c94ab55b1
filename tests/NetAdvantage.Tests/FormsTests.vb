Imports NetAdvantage

Public Class FormsTests

    Public Sub New()
        Db.Fresh()
    End Sub

    ''' <summary>Every form and user control of the program builds its designer layout on the Infragistics
    ''' stand-in without an error.</summary>
    <Fact>
    Public Sub EveryFormInitializes()
        Ui.Run(Sub()
                   CurrentUser = clsDatabaseFunctions.GetXUser(1)
                   Dim failed As New List(Of String)
                   For Each t As Type In GetType(frmMainMenu).Assembly.GetTypes()
                       If Not GetType(ContainerControl).IsAssignableFrom(t) OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
                       Try
                           Dim c As Control = CType(Activator.CreateInstance(t), Control)
                           c.Dispose()
                       Catch ex As Exception
                           failed.Add(t.Name & ": " & ex.GetBaseException().Message)
                       End Try
                   Next
                   Assert.Empty(failed)
               End Sub)
    End Sub

End Class
