Imports NetAdvantage

''' <summary>
''' Each test drives the login dialog with typed text and button clicks, then checks the messages
''' shown and the resulting gResult and CurrentUser.
''' </summary>
Public Class LoginTests

    ''' <summary>
    ''' xUnit creates a new instance for every test, so Db.Fresh in the constructor runs once before
    ''' each test below.
    ''' </summary>
    Public Sub New()
        Db.Fresh()
    End Sub

    <Fact>
    Public Sub LoginRefusesEmptyNameAndWrongPasswordThenAcceptsTheFirstUser()
        Ui.Run(Sub()
                   ' gResult starts at -1, so the later check for a value above zero can pass only
                   ' once the right password has been accepted.
                   gResult = -1
                   Dim f As New frmLogin(True)
                   f.Show()
                   f.txtUserName.Text = ""
                   f.btnOK.PerformClick()
                   Assert.Equal("Please enter your user name.", Ui.Messages.Last())
                   f.txtUserName.Text = "admin"
                   f.txtPassword.Text = "wrong"
                   f.btnOK.PerformClick()
                   Assert.Equal("The user name or password is incorrect.", Ui.Messages.Last())
                   ' A refused password must leave gResult at zero or below; the assertion does
                   ' not fix which value.
                   Assert.True(gResult <= 0)
                   f.txtPassword.Text = "admin"
                   f.btnOK.PerformClick()
                   Assert.True(gResult > 0)
                   Assert.Equal("admin", CurrentUser.UserName)
               End Sub)
    End Sub

    <Fact>
    Public Sub InactiveUserIsRefusedAndCancelAtStartEndsTheProgram()
        clsDatabaseFunctions.UserInsert("old", "pw", False, 2, "Old", "User", "old@localhost")
        Dim mainShown As Boolean
        ' BeginInvoke defers the typing and clicks until after the Shown handling returns. Cancel
        ' follows the refused OK, so the program ends at startup.
        Ui.OnShown(Of frmLogin)(Sub(f) f.BeginInvoke(Sub()
                                                         f.txtUserName.Text = "old"
                                                         f.txtPassword.Text = "pw"
                                                         f.btnOK.PerformClick()
                                                         f.btnCancel.PerformClick()
                                                     End Sub))
        Ui.OnShown(Of frmMainMenu)(Sub(m)
                                       mainShown = True
                                       m.Dispose()
                                   End Sub)
        gResult = 0
        Ui.Run(Sub() Ui.Invoke(GetType(mdlStartUp), "Main"))
        ' Exactly one message is expected, so the inactive-user refusal is the only one and Cancel
        ' adds none; mainShown staying False shows that Main ended without opening the main
        ' window.
        Assert.Equal({"This user is not active."}, Ui.Messages)
        Assert.False(mainShown)
    End Sub

End Class
