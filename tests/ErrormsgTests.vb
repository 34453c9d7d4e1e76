Public Class ErrormsgTests
    Sub New()
        Fresh()
    End Sub

    <Fact>
    Sub OkEndsTheProgram()
        LogIn()
        Forms.Main.Show()
        Dim dialog As Quarenia.Errormsg = Forms.Errormsg
        dialog.Show()
        Click(dialog, "FlatButton1_Click")
        Assert.Empty(Application.OpenForms.Cast(Of Form)())
    End Sub
End Class
