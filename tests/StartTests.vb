''' <summary>
''' The start: the forms and their resources, the licence gate, the start window and the demo counter.
''' </summary>
<Collection("Forms")>
Public Class StartTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so Fresh runs before each Fact and each test
    ''' starts from its state.
    ''' </summary>
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Sub EveryFormIsCreatedWithItsResources()
        ' Each public shared field of mdlFormen must hold an object assignable to Form, read
        ' through reflection with no instance.
        For Each field In GetType(mdlFormen).GetFields(BindingFlags.Public Or BindingFlags.Static)
            Assert.IsAssignableFrom(Of Form)(field.GetValue(Nothing))
        Next
        Dim k = frmFbHzKennungDialog
        k.Show()
        Try
            Assert.True(k.btnEinverstand.Visible And k.btnEinverstand.Enabled)
            Assert.True(k.btnEnde.Visible And k.btnEnde.Enabled)
            Assert.Equal("Einverstanden", k.btnEinverstand.Text)
            Assert.Equal("Ende", k.btnEnde.Text)
            Assert.Contains("Lizenzvereinbarung", k.txtTextBox1.Text)
        Finally
            k.Hide()
        End Try
    End Sub

    <Fact>
    Sub WithoutKennungTheLicenceAgreementOpens()
        ' With no Kennung file, Vergleich must show the licence dialog, leave the start window's
        ' timer stopped and create no Kennung file.
        AccessControl.Vergleich()
        Try
            Assert.True(frmFbHzKennungDialog.Visible)
            Assert.False(frmFbHzBildDialog.tmTimer2.Enabled)
            Assert.False(IO.File.Exists("Kennung"))
        Finally
            frmFbHzKennungDialog.Hide()
        End Try
    End Sub

    <Fact>
    Sub SecondStartTurnsOffSaving()
        ' The demo counter file holds a padded number; CInt accepts the spaces, so " 1 " read and
        ' incremented becomes 2.
        IO.File.WriteAllText("De0Nu5", " 1 ")
        Dim menu = frmFussbodHzDialog
        menu.mnuSaveItem.Enabled = True : menu.mnuDruckenItem.Enabled = True
        Demolesen()
        Assert.False(menu.mnuSaveItem.Enabled)
        Assert.True(menu.mnuDruckenItem.Enabled)
        Assert.Equal(2, CInt(IO.File.ReadAllText("De0Nu5")))
    End Sub

    <Fact>
    Sub ThirdStartShowsTheDemoNotice()
        IO.File.WriteAllText("De0Nu5", " 2 ")
        frmFussbodHzDialog.mnuDruckenItem.Enabled = True
        Dim notice As Form = Nothing
        ' The callback gets the dialog opened during Demolesen, keeps it for the type check and
        ' invokes its btnOK_Click handler.
        Answer(AddressOf Demolesen,
               Sub(d)
                   notice = d
                   Click(d, "btnOK_Click")
               End Sub)
        frmFbHzBildDialog.Hide()
        Assert.IsType(Of frmDemo)(notice)
        Assert.False(frmFussbodHzDialog.mnuDruckenItem.Enabled)
    End Sub

    <Fact>
    Sub StartWindowTimerOpensTheProjectData()
        Dim start = frmFbHzBildDialog
        start.Show()
        ' The timer is started first so the test can see the tick handler stop it; the handler is
        ' called directly instead of waiting.
        start.tmTimer2.Start()
        Click(start, "tmTimer2_Tick")
        Try
            Assert.False(start.tmTimer2.Enabled)
            Assert.False(start.Visible)
            Assert.True(frmFbHzVerwaltenDialog.Visible)
        Finally
            frmFbHzVerwaltenDialog.Hide()
        End Try
    End Sub

    <Fact>
    Sub StartWindowOpensTheOperatingInstructions()
        Dim shown As Form = Nothing
        ' Only the opened dialog is recorded, so the test can check it is the operating
        ' instructions form.
        Answer(Sub() Click(frmFbHzBildDialog, "btnLesen_Click"), Sub(d) shown = d)
        Assert.Same(frmFbHzBetriebsanlDialog, shown)
        Assert.Contains("Zusammenstellung", frmFbHzBetriebsanlDialog.txtAnleitung.Text)
    End Sub
End Class
