''' <summary>
''' Covers start-up and the session around it: the first-run database and wizard flag, the template
''' wizard storing company, user and preferences, and login setting the globals uid, role, comp and
''' ccgstin. The idle timer and Exit both return to the login window, the dashboard charts and
''' backup alert refresh, Customize and Restore check the role, and password change, backup and the
''' About box are exercised. The tests share one database and these globals, so several put back
''' what they change, such as the company name, the role and the logged-in user.
''' </summary>
Public Class StartTests
    <Fact>
    Sub FirstStartCreatesTheDatabaseAndOpensTheWizard()
        Run(Sub()
                Assert.True(WizardAtStart)
                ' Ledger ids 1 to 8 all exist on a fresh database.
                Assert.Equal(8L, Q("Select count(*) from ledger where id<=8"))
                Assert.Equal("Cash-in-Hand", Q("Select grp from grp where id=1"))
            End Sub)
    End Sub

    <Fact>
    Sub WizardStoresCompanyUserAndPreferences()
        Run(Sub()
                Dim f = Forms.frm_template
                f.Show()
                Click(f.Button1)
                ' The box is cleared because the wizard shows the stored company, as the Customize
                ' test below expects.
                f.company.Text = ""
                Assert.Equal({"Enter your Company/Firm/Entrprise Name!"}, Click(f.Button2))
                f.company.Text = "Wizard Traders"
                f.gsttin.Text = "32WIZAR1234W1Z5"
                f.addr.Text = "Beach Road"
                f.city.Text = "Kochi"
                f.ss.SelectedIndex = 5
                f.mobile.Text = "9876543210"
                f.email.Text = "w@x.in"
                Assert.Empty(Click(f.Button2))
                Assert.Equal("Wizard Traders", Q("Select company from company"))
                ' One company row after saving, so the wizard does not add a second row.
                Assert.Equal(1L, Q("Select count(*) from company"))
                f.uname.Text = "Ravi"
                f.pass.Text = "short"
                f.confirm.Text = "short"
                f.role.SelectedIndex = 1
                ' "short" has 5 characters, under the 8 the screen requires.
                Assert.Equal({"Enter the Password of atleast 8 Charecters!"}, Click(f.Button8))
                f.pass.Text = "secret123"
                f.confirm.Text = "secret123"
                Assert.Empty(Click(f.Button8))
                ' The name is stored in lower case, and role index 1 is stored as role 2.
                Assert.Equal(2L, Q("Select role from users where nme='ravi' and pwd='secret123' and active=1"))
                Click(f.Button7)
                f.CheckBox1.Checked = False
                f.CheckBox4.Checked = True
                ' Finish refuses until the preferences are saved.
                Assert.Equal({"Complete the Template to proceed!"}, Click(f.Button12))
                Click(f.Button10)
                ' Entries 0 and 3 mirror CheckBox1 off and CheckBox4 on, each starting with its 0
                ' or 1 flag.
                Dim prefs = File.ReadAllLines(Application.LocalUserAppDataPath & "/preference.ttf")
                Assert.StartsWith("0 - ", prefs(0))
                Assert.StartsWith("1 - ", prefs(3))
                File.Delete(Application.LocalUserAppDataPath & "/preference.ttf")
                LetGo()
                ' Puts back the company name and GSTIN that the login test expects in comp and
                ' ccgstin.
                sql = "Update company set company='Test Traders', gsttin='32AAAAA0000A1Z5'"
                EXEC()
            End Sub)
    End Sub

    <Fact>
    Sub LoginSetsTheUserAndOpensTheMainWindow()
        Run(Sub()
                Assert.Equal({"Enter Password!"}, Login("admin", ""))
                Assert.Equal({"Invalid User Name or Password!"}, Login("admin", "wrongpass"))
                ' A failed login clears the password box.
                Assert.Equal("", Forms.frm_login.pass.Text)
                ' A capitalised user name still logs in.
                Assert.Empty(Login("Admin", "admin123"))
                Assert.Equal(1, uid)
                Assert.Equal(1, role)
                Assert.Equal("Test Traders", comp)
                Assert.Equal("32AAAAA0000A1Z5", ccgstin)
                Assert.True(Forms.frm_main.Visible)
                Assert.False(Forms.frm_login.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub IdleLockAndExitReturnToTheLogin()
        Run(Sub()
                Dim m = Forms.frm_main
                ' OnTick is protected, so it is reached by reflection to raise one tick at once
                ' with the counter preset to 12, at which the screen is expected to lock.
                m.a = 12
                GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m.Timer1, {EventArgs.Empty})
                Assert.False(m.Visible)
                Assert.True(Forms.frm_login.Visible)
                Login("admin", "admin123")
                ' Locking hides the main window without disposing it, so the same instance comes
                ' back after login.
                Assert.Same(m, Forms.frm_main)
                Assert.True(m.Visible)
                Menu(m.ExitToolStripMenuItem)
                Assert.True(m.IsDisposed)
                Assert.True(Forms.frm_login.Visible)
                Login("admin", "admin123")
                ' After Exit disposed it, login builds a new main window.
                Assert.NotSame(m, Forms.frm_main)
                Assert.True(Forms.frm_main.Visible)
                Assert.Equal(1L, Q("Select count(*) from users where id=1"))
            End Sub)
    End Sub

    <Fact>
    Sub DashboardChartsTodaysSalesAndPurchasesAndRefreshes()
        Run(Sub()
                ' One lamp at 500 plus 18 percent tax is a 590 bill.
                Dim b = Sell(NewParty("Chart Party", "32CHART1234C1Z5"), {(NewProduct("Lamp", 500, 18), 1.0)})
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                Menu(Forms.frm_main.PurchaseToolStripMenuItem)
                Forms.trans_purchase.party.Text = NewParty("Chart Supplier", "32CHARS1234C1Z5")
                Forms.trans_purchase.tamt.Text = "300"
                Click(Forms.trans_purchase.Button4)
                Forms.trans_purchase.Close()
                Dim m = Forms.frm_main
                Assert.True(m.sp.Visible)
                Dim s = m.Chart1.Series("Sales").Points
                ' The last point of each chart must equal the day's total read from its table
                ' since the start of today.
                Assert.Equal(Q("Select sum(amt) from sales where dt>=?", Today), s(s.Count - 1).YValue)
                Assert.Equal(Q("Select sum(amt) from purchase where dt>=?", Today), m.Chart2.Series("Purchase").Points.Last.YValue)
                Assert.Equal(Format(Today, "short date"), s(s.Count - 1).XValue)
                ' An alert goes when its cause does, as a screen closes.
                Dim backups = Function() Enumerable.Range(1, 10).Select(Function(i) m.Controls.Find("lbl" & i, True)(0)).Count(Function(l) l.Visible AndAlso l.Text.StartsWith("Data Backup"))
                ' Writes a last backup date 30 days back, in the dd-MMM-yyyy form the backup menu
                ' itself writes.
                File.WriteAllText(Application.LocalUserAppDataPath & "/backup.ttf", Format(Today.AddDays(-30), "dd-MMM-yyyy"))
                ' Opening and closing the purchase screen refreshes the alerts, so one alert is
                ' expected with chk(4) on and none with it off.
                For Each shown In {True, False}
                    m.chk(4) = shown
                    Menu(m.PurchaseToolStripMenuItem)
                    Forms.trans_purchase.Close()
                    Assert.Equal(If(shown, 1, 0), backups())
                Next
            End Sub)
    End Sub

    <Fact>
    Sub CustomizeIsForTheSuperUserOnly()
        Run(Sub()
                ' Role 3 is refused with one message; role 1 opens the wizard.
                role = 3
                Menu(Forms.frm_main.CustomizeToolStripMenuItem)
                Assert.Equal({"You dont have Privillages to access!"}, Said)
                role = 1
                Menu(Forms.frm_main.CustomizeToolStripMenuItem)
                Assert.True(Forms.frm_template.Visible)
                Assert.Equal("Test Traders", Forms.frm_template.company.Text)
                LetGo()
            End Sub)
    End Sub

    <Fact>
    Sub ChangePasswordThenLogInWithTheNewOne()
        Run(Sub()
                sql = "Insert into users(id,nme,pwd,role,active) values(50,'clerk','clerkpass1',2,1)"
                EXEC()
                ' Logs in as the new user with id 50 and role 2.
                Login("clerk", "clerkpass1")
                Menu(Forms.frm_main.ChangePasswordToolStripMenuItem)
                Dim f = Forms.frm_pass
                Assert.Equal({"Enter Current Password!"}, Click(f.Button1))
                f.opass.Text = "wrong"
                f.npass.Text = "newpass99"
                ' The confirmation differs by one character, and this mismatch is reported before
                ' the current password is checked.
                f.confirm.Text = "newpass9"
                Assert.Equal({"Password and Confirm password donot match!"}, Click(f.Button1))
                f.confirm.Text = "newpass99"
                Assert.Equal({"Current Password is wrong!"}, Click(f.Button1))
                f.opass.Text = "clerkpass1"
                ' Success closes the form, which the next assert sees as disposed.
                Assert.Equal({"Password Changed!"}, Click(f.Button1))
                Assert.True(f.IsDisposed)
                Assert.Equal({"Invalid User Name or Password!"}, Login("clerk", "clerkpass1"))
                Assert.Empty(Login("clerk", "newpass99"))
                Assert.Equal(50, uid)
                Assert.Equal(2, role)
                ' Logs back in as the admin so later tests run as user 1.
                Login("admin", "admin123")
            End Sub)
    End Sub

    <Fact>
    Sub BackupCopiesTheDatabaseAndRestoreIsForTheSuperUser()
        Run(Sub()
                ' FileAnswer names where the backup goes; the file is deleted first so the size
                ' check below reads only this copy.
                FileAnswer = Path.GetTempPath & "backup-test.mdb"
                File.Delete(FileAnswer)
                Menu(Forms.frm_main.BackupDataBaseToolStripMenuItem)
                Assert.Equal(New FileInfo(Application.UserAppDataPath & "/Lannetro.mdb").Length, New FileInfo(FileAnswer).Length)
                ' Backing up also records today's date in backup.ttf, the file the dashboard alert
                ' test writes.
                Assert.Equal(Format(Now, "dd-MMM-yyyy"), File.ReadAllText(Application.LocalUserAppDataPath & "/backup.ttf"))
                ' Role 2 is refused restore; role 1 is then asked to confirm.
                role = 2
                Menu(Forms.frm_main.RestoreDataBaseToolStripMenuItem)
                Assert.Equal({"You dont have privillages!"}, Said)
                ' A failed upload reaches its caller.
                Assert.Throws(Of FileNotFoundException)(Sub() FtpUploadFile(Path.GetTempPath & "missing.mdb", "ftp://localhost/x.mdb", "u", "p"))
                role = 1
                ' Restoring ends the program; answered No, nothing is touched.
                Answers.Enqueue(DialogResult.No)
                Menu(Forms.frm_main.RestoreDataBaseToolStripMenuItem)
                ' Answering No leaves the users table as it was.
                Assert.Equal(1L, Q("Select count(*) from users where id=1"))
            End Sub)
    End Sub

    <Fact>
    Sub AboutShowsNameVersionAndMaker()
        Run(Sub()
                Menu(Forms.frm_main.AboutToolStripMenuItem)
                Dim f = Forms.frm_about
                Assert.True(f.Visible)
                Assert.Equal("Lannetro Accounting Package", f.Label1.Text)
                ' The version label is built from the assembly that holds frm_about.
                Assert.Equal("Version " & GetType(frm_about).Assembly.GetName.Version.ToString, f.ver.Text)
                Assert.Equal("Lannetro Software Solutions", f.Label2.Text)
                Click(f.Button1)
                Assert.True(f.IsDisposed)
            End Sub)
    End Sub
End Class
