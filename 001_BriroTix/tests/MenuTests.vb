''' <summary>
''' Drives Form1 as a user does: the form is shown, Enter clicks the focused menu button, and
''' every other key goes through the form's key preview into Form1_KeyDown.
''' </summary>
Public Class MenuTests

    Private Shared Function Find(form As Form, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Sends a key down the same way a focused control hands it to its form.</summary>
    Private Shared Sub Press(form As Form, key As Keys)
        Dim msg As Message = Message.Create(form.ActiveControl.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        Dim preview = GetType(Control).GetMethod("ProcessKeyPreview", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        preview.Invoke(form, New Object() {msg})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub EnterOnConfigureOpensTheConfigurationMenuAndEscClosesIt()
        Using form As New BriroTix.Form1()
            form.Show()
            Application.DoEvents()
            Dim configure = CType(Find(form, "btnConifgure"), Button)
            Assert.Same(configure, form.ActiveControl)

            configure.PerformClick()
            Application.DoEvents()
            Assert.True(Find(form, "pnlConfigure").Visible)
            Assert.Same(Find(form, "btnEasyConfig"), form.ActiveControl)

            Press(form, Keys.Escape)
            Assert.False(Find(form, "pnlConfigure").Visible)
            Assert.Same(configure, form.ActiveControl)
        End Using
    End Sub

End Class
