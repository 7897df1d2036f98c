Imports Monitor_FSUIPC

''' <summary>The licence check at start, the Register form, and the menu items beside them.</summary>
Public Class LicenceTests

    ''' <summary>The main form as the program starts it: the default instance.</summary>
    Private Shared Function StartMain() As frmFSUIPC
        ' Taken from My.Forms, not made with New as Driver.Start does, so it is the same instance
        ' that later My.Forms lookups in these tests return. Pump then lets Load finish and the
        ' Driver's timer answer the message boxes that Load shows.
        Dim form = Global.Monitor_FSUIPC.My.MyProject.Forms.frmFSUIPC
        form.Show()
        Driver.Pump()
        Return form
    End Function

    <Fact>
    Public Sub WithoutLicenceTheMainFormWaitsBehindRegister()
        ' With no licence text, the Driver writes no license.lic, so the check at start finds
        ' nothing.
        Using sim As New Driver()
            Dim form = StartMain()
            ' The main form stays disabled with Licensed at 0 while the Register form is shown in
            ' front of it.
            Assert.False(form.Enabled)
            Assert.Equal(0, form.Licensed)
            Assert.True(Global.Monitor_FSUIPC.My.MyProject.Forms.frmRegister.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DemoUserRunsAsADemo()
        ' The licence file holds only "Demo User" and a line break, and that is enough for demo
        ' mode, Licensed = 1.
        Using sim As New Driver("Demo User" & vbCrLf)
            Dim form = StartMain()
            Assert.True(form.Enabled)
            Assert.Equal(1, form.Licensed)
            Assert.True(form.lblDemo.Visible)
            Assert.True(form.PurchaseFullVersionToolStripMenuItem.Available)
            Assert.False(form.RegisterProductToolStripMenuItem.Available)
            ' The demo lists drop the Custom entry and FS Control, but the catalogue categories
            ' such as Radios stay.
            Assert.False(form.cbxCat1.Items.Contains("    . . . Custom . . ."))
            Assert.False(form.cbxCatSend1.Items.Contains("FS Control"))
            Assert.False(form.cbxCatSend2.Items.Contains("    . . . Custom . . ."))
            Assert.True(form.cbxCatSend2.Items.Contains("Radios"))
        End Using
    End Sub

    <Fact>
    Public Sub RegisterRefusesWhatIsNotAValidLicence()
        Using sim As New Driver()
            Dim form = StartMain()
            Dim register = Global.Monitor_FSUIPC.My.MyProject.Forms.frmRegister
            ' Two refused cases: a key that is not Base64, and an empty address and key.
            Dim tries = {New String() {"pilot@example.com", "not a key!"},
                         New String() {"", ""}}
            For Each attempt In tries
                ' Cleared for each attempt, so that First and Last below refer only to this
                ' attempt's message boxes.
                sim.Messages.Clear()
                register.tbxEmailAddress.Text = attempt(0)
                register.tbxKey.Text = attempt(1)
                Driver.Handle(register, "btnRegister_Click")
                Driver.Pump()
                ' Whatever the cause, the refusal message is the last one shown.
                Assert.Equal("License is not valid, please retry", sim.Messages.Last())
                ' A key that is not Base64 gets Decrypt's own message first.
                If attempt(1) <> "" Then Assert.StartsWith("Make sure you have entered your e-mail address", sim.Messages.First())
                Assert.False(form.Enabled)
                Assert.Equal(0, form.Licensed)
                ' A refused attempt writes no licence file and leaves the form locked.
                Assert.False(File.Exists(Path.Combine(sim.DataDir, "license.lic")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AboutKeepOnTopAndExit()
        Using sim As New Driver("Demo User" & vbCrLf)
            Dim form = StartMain()
            ' The message boxes from loading are cleared, so the comparison sees only the About
            ' box.
            sim.Messages.Clear()
            Driver.Handle(form, "AboutToolStripMenuItem_Click")
            Driver.Pump()
            Assert.Equal({"Monitor FSUIPC Data 1.0.0.0"}, sim.Messages)

            ' CheckBox1 sets TopMost in both directions.
            form.CheckBox1.Checked = True
            Assert.True(form.TopMost)
            form.CheckBox1.Checked = False
            Assert.False(form.TopMost)

            ' Exit disposes the form itself. The Driver's Dispose then has only the remaining
            ' forms to close.
            Driver.Handle(form, "ToolStripExit_Click")
            Assert.True(form.IsDisposed)
        End Using
    End Sub
End Class
