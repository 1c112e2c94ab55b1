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

    ''' <summary>Text typed into the address form's suburb combo stays whole when a shorter row matches on the way
    ''' ("Mount" in "Mount Lawley") and when a row was selected before; leaving the combo adds it as a new suburb and
    ''' selects it, and a text equal to a row but for case selects that row as it is typed.</summary>
    <Fact>
    Public Sub TypedComboTextIsKeptAndAdded()
        Ui.Run(Sub()
                   CurrentUser = clsDatabaseFunctions.GetXUser(1)
                   Dim f As New frmAddressEdit(0)
                   f.Show()
                   Dim cmb = CType(f.Controls.Find("cmbSuburbs", True)(0), Infragistics.Win.UltraWinGrid.UltraCombo)
                   Dim typeIn = Sub(text As String)
                                    cmb.Focus()
                                    cmb.SelectAll()
                                    For Each ch As Char In text
                                        cmb.SelectedText = ch
                                    Next
                                End Sub
                   Dim leave = Sub() f.Controls.Find("cmbPostcode", True)(0).Focus()
                   typeIn("Mount")
                   leave()
                   typeIn("Mount Lawley")
                   leave()
                   Dim id = Db.Scalar("SELECT SuburbID FROM dbo.XSuburb WHERE SuburbName = 'Mount Lawley'")
                   Assert.Equal(2L, CLng(Db.Scalar("SELECT COUNT(*) FROM dbo.XSuburb")))
                   Assert.Equal(CInt(id), CInt(cmb.Value))
                   typeIn("mount lawley")
                   Assert.Equal("mount lawley", cmb.Text)
                   Assert.Equal(CInt(id), CInt(cmb.Value))
               End Sub)
    End Sub

End Class
