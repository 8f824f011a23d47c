' Company login: COMP_SELECT with the company's password and a user in UFILE opens MDIMAIN.
Public Class LoginTests
    <Test()> Public Sub LoginOpensMainWindow()
        Dim main = Login()
        Assert.IsTrue(main.Visible)
        Assert.AreEqual(Company, main.COMPANY1.Text)
        Assert.AreEqual("ADMIN", main.usrnm.Text)
    End Sub
End Class
