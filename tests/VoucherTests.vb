''' <summary>
''' Drives the voucher screens as a user would, on the forms' thread through Run, and checks the
''' postings in the database: each voucher writes trans rows under one id, crediting the "by" ledger
''' and debiting the "to" ledger. The tests share one database, so they find their rows through the
''' trans id that Voucher returns rather than through fixed ids. Each test closes the screen it
''' opened, so the next one opens it again from its menu.
''' </summary>
Public Class VoucherTests
    <Fact>
    Sub ReceiptCreditsByAndDebitsTo()
        Run(Sub()
                Dim tr = Voucher(Forms.frm_main.RecieptsToolStripMenuItem, Forms.acc_receipt, Today, "2 - Sales", "1 - Cash", 250, "Counter sale")
                ' Ledger 2 is "2 - Sales", the by side, so it holds the credit of 250, and ledger
                ' 1, Cash, holds the debit.
                Assert.Equal(250.0, Q("Select cr from trans where id=? and ledger=2", tr))
                Assert.Equal(250.0, Q("Select dr from trans where id=? and ledger=1", tr))
                ' Receipts are stored as voucher type 2, and payments, below, as type 1.
                Assert.Equal(2L, Q("Select typ from voucher where transid=?", tr))
                Forms.acc_receipt.Close()
            End Sub)
    End Sub

    <Fact>
    Sub PaymentCreditsByAndDebitsTo()
        Run(Sub()
                Dim tr = Voucher(Forms.frm_main.PaymentsToolStripMenuItem, Forms.acc_payment, Today, "1 - Cash", "8 - Other Charges", 400, "Paid freight")
                Assert.Equal(400.0, Q("Select cr from trans where id=? and ledger=1", tr))
                Assert.Equal(400.0, Q("Select dr from trans where id=? and ledger=8", tr))
                Assert.Equal(1L, Q("Select typ from voucher where transid=?", tr))
                Forms.acc_payment.Close()
            End Sub)
    End Sub

    <Fact>
    Sub SecondVoucherOfADayEditedByDoubleClick()
        Run(Sub()
                Dim day = New Date(2018, 3, 5)
                ' The same edit is checked on the receipt, payment and journal screens; each pair
                ' holds a menu item and the form it opens.
                For Each s In {(Forms.frm_main.RecieptsToolStripMenuItem, CType(Forms.acc_receipt, Form)), (Forms.frm_main.PaymentsToolStripMenuItem, Forms.acc_payment), (Forms.frm_main.JournalVoucherToolStripMenuItem, Forms.acc_journal)}
                    Dim f = s.Item2
                    Dim c = Function(n As String) f.Controls.Find(n, True)(0)
                    Dim first = Voucher(s.Item1, f, day, "2 - Sales", "8 - Other Charges", 90, "First of the day")
                    ' Two vouchers on one day put this second one in grid row 1, the row edited
                    ' below.
                    Dim tr = Voucher(s.Item1, f, day, "2 - Sales", "8 - Other Charges", 70, "Wrong posting moved")
                    ' Down with no matching ledger in either list.
                    For Each box In {"bledger", "tledger"}
                        c(box).Text = "no such ledger"
                        Key(c(box), Keys.Down)
                    Next
                    ' Picked as the user picks a day: the picker keeps the time of day.
                    CType(c("dt"), DateTimePicker).Value = day.AddHours(10)
                    ' Row 1 is the second voucher of the day, so its amount of 70 must fill the
                    ' box, not the first voucher's 90.
                    DoubleClick(c("grd"), 1, 0)
                    Assert.Equal("70", c("amt").Text)
                    c("amt").Text = "120"
                    Click(c("save"))
                    Assert.Equal(120.0, Q("Select amt from voucher where transid=?", tr))
                    Assert.Equal(120.0, Q("Select cr from trans where id=? and ledger=2", tr))
                    Assert.Equal(120.0, Q("Select dr from trans where id=? and ledger=8", tr))
                    ' There are still two rows after the save, so the edit replaces the postings
                    ' of that id rather than adding to them, and the first voucher keeps its 90.
                    Assert.Equal(2L, Q("Select count(*) from trans where id=?", tr))
                    Assert.Equal(90.0, Q("Select cr from trans where id=? and ledger=2", first))
                    Assert.Equal(2L, Q("Select count(*) from trans where id=?", first))
                    f.Close()
                Next
            End Sub)
    End Sub

    <Fact>
    Sub VoucherRefusesAnEmptyAmount()
        Run(Sub()
                Menu(Forms.frm_main.RecieptsToolStripMenuItem)
                ' Saving with the amount box empty shows only this message; Click collects the
                ' message box texts.
                Assert.Equal({"Enter the Amount!"}, Click(Forms.acc_receipt.save))
                Forms.acc_receipt.Close()
            End Sub)
    End Sub

    <Fact>
    Sub DetailsSuggestAWordFromTheDictionary()
        Run(Sub()
                Voucher(Forms.frm_main.RecieptsToolStripMenuItem, Forms.acc_receipt, Today, "2 - Sales", "1 - Cash", 10, "Quokka toys sold")
                Dim f = Forms.acc_receipt
                f.details.Text = "Quo"
                f.details.SelectionStart = 3
                ' With "Quo" typed and the caret after it, a key release looks up a word that
                ' starts that way, here the one saved in the details just before.
                Key(f.details, Keys.O)
                Assert.Equal("Quokka", f.af.Text)
                ' Ctrl takes the suggestion into the text.
                Key(f.details, Keys.ControlKey)
                Assert.Equal("Quokka ", f.details.Text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub SuggestionsFallBackFromTypeAndPreviousWordToAnyWord()
        Run(Sub()
                strwrds("Zany rent for March", 1)
                strwrds("Zany rent for April", 1)
                strwrds("Zany rent for April", 1)
                ' The most used word that followed "for".
                Assert.Equal("April", gtwrds("", "for", 1))
                ' The only word stored after "Zany" is "rent", so the prefix "r" gives it.
                Assert.Equal("rent", gtwrds("r", "Zany", 1))
                ' No word of another type or after another word: any word that starts so.
                Assert.Equal("March", gtwrds("Mar", "Zany", 2))
                ' "April" followed "for" in two of the three texts, so its count is 2.
                Assert.Equal(2L, Q("Select used from dictionary where wrd='April' and prev='for'"))
            End Sub)
    End Sub
End Class
