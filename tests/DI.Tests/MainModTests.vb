''' <summary>
''' Program-wide state: settings written to the settings file, the import/export file choice and
''' the open-document check that the lists' Elimina relies on.
''' </summary>
Public Class MainModTests

    Shared Sub New()
        TestEnv.Start()
    End Sub

    <Fact>
    Public Sub SettingWrittenIsReadBackByANewConfigValues()
        ' The old value is kept so the shared settings go back to it for other tests.
        Dim old As String = MainMod.CfgValues.ImageDir
        Try
            MainMod.CfgValues.ImageDir = "/tmp/immagini"
            MainMod.CfgValues.SetValueBoolean("ShowImages", True)
            ' A new ConfigValues reads the settings file again, so both values must have been
            ' written there, not just held in memory.
            Dim fresh As New ConfigValues
            Assert.Equal("/tmp/immagini", fresh.ImageDir)
            Assert.True(fresh.GetValueBoolean("ShowImages"))
        Finally
            MainMod.CfgValues.ImageDir = old
            MainMod.CfgValues.SetValueBoolean("ShowImages", False)
        End Try
    End Sub

    ''' <summary>Answers the file dialog that opens next: confirms it as it is, or cancels it.</summary>
    Private Shared Function Answer(ByVal Confirm As Boolean, ByVal Act As Func(Of String)) As String
        ' Polls every 300 ms for the dialog that the action opens.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   ' Stopping at the first modal form means only one dialog is
                                   ' answered.
                                   t.Stop()
                                   ' The dialog's accept or cancel button is clicked; a form
                                   ' without one makes this throw.
                                   If Confirm Then f.AcceptButton.PerformClick() Else f.CancelButton.PerformClick()
                               Next
                           End Sub
        t.Start()
        Try
            ' Act blocks while the dialog is modal, and the dialog's message loop lets the timer
            ' tick.
            Return Act()
        Finally
            ' The timer is disposed even when Act throws, so it cannot answer a later test's
            ' dialog.
            t.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub ExportAsksWhereToSaveTheXmlFile_CancelGivesNothing()
        Dim chosen As String = Answer(True, Function() MainMod.GetImportExportFileName(MainMod.FileActions.Export, ChildTypes.Preventivo))
        ' Confirming as offered gives the quote's default export name.
        Assert.Equal("Preventivo.xml", Path.GetFileName(chosen))
        ' A cancelled dialog gives an empty string, not Nothing.
        Assert.Equal("", Answer(False, Function() MainMod.GetImportExportFileName(MainMod.FileActions.Import, ChildTypes.Fattura)))
    End Sub

    <Fact>
    Public Sub OpenDocumentIsFoundByIdAndType()
        Using main As New frmMain, doc As New frmPreventivo(-1)
            main.Show()
            doc.MdiParent = main
            ' IDDoc is set after construction; IsOpenDoc must match on both the ID and the
            ' document type.
            doc.IDDoc = 7
            doc.Show()
            Assert.True(MainMod.IsOpenDoc(7, ChildTypes.Preventivo))
            Assert.False(MainMod.IsOpenDoc(7, ChildTypes.Fattura))
            Assert.False(MainMod.IsOpenDoc(8, ChildTypes.Preventivo))
        End Using
    End Sub

End Class
