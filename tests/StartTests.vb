Public Class StartTests
    <Fact>
    Sub FirstStartCreatesTheDatabaseAndOpensTheWizard()
        Run(Sub()
                Assert.True(WizardAtStart)
                Assert.Equal(8L, Q("Select count(*) from ledger where id<=8"))
                Assert.Equal("Cash-in-Hand", Q("Select grp from grp where id=1"))
            End Sub)
    End Sub

    <Fact>
    Sub LoginSetsTheUserAndOpensTheMainWindow()
        Run(Sub()
                Assert.Empty(Login("admin", "admin123"))
                Assert.Equal(1, uid)
                Assert.Equal(1, role)
                Assert.Equal("Test Traders", comp)
                Assert.Equal("32AAAAA0000A1Z5", ccgstin)
                Assert.True(Forms.frm_main.Visible)
                Assert.False(Forms.frm_login.Visible)
            End Sub)
    End Sub
End Class
