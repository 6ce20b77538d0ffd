' Runs under Mono inside xvfb-run; each test loads the add-in as the host does.
Public Class AddInTests
    Implements IDisposable

    ''' <summary>
    ''' Console.SetOut in New points the console here, and Application.Run writes each macro it runs
    ''' to the console, so the tests read runs from this writer.
    ''' </summary>
    ReadOnly oOut As New IO.StringWriter
    ''' <summary>
    ''' Constructing ThisAddIn sets Globals.ThisAddIn and Globals.Factory, so the module calls and
    ''' Globals.Ribbons in each test reach this instance and its new Application, with no workbook
    ''' open.
    ''' </summary>
    ReadOnly oAddIn As New ThisAddIn(New Microsoft.Office.Tools.Excel.ApplicationFactory, New Microsoft.Office.Interop.Excel.Application)
    ''' <summary>
    ''' The assembly's folder is the one AddInFile combines names with, so the files that PutBeside
    ''' makes are the ones OpenXlFile finds.
    ''' </summary>
    ReadOnly sFolder As String = IO.Path.GetDirectoryName(New Uri(GetType(ThisAddIn).Assembly.CodeBase).LocalPath)

    Sub New()
        Console.SetOut(oOut)
        ' Clears the workbooks and any stored key that an earlier test may have left, so each test
        ' starts unregistered with nothing beside the add-in.
        Dispose()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(IO.Path.Combine(sFolder, "QDCH.OCX"))
        IO.File.Delete(IO.Path.Combine(sFolder, "QDTOOLS.OCX"))
        ' DeleteSetting raises an error when the key is absent, hence the check.
        If GetSetting(APP_NAME, "Register", "Key") <> "" Then DeleteSetting(APP_NAME, "Register", "Key")
    End Sub

    ' A workbook of the add-in's, put beside it
    Sub PutBeside(ByVal sFile As String)
        IO.File.WriteAllText(IO.Path.Combine(sFolder, sFile), "")
    End Sub

    <Fact>
    Sub LoadingTheAddInBuildsItsRibbon()
        Dim oRibbon As Ribbon1 = oAddIn.CreateRibbonObjects()(0)
        Assert.Same(oRibbon, Generador.Globals.Ribbons.Ribbon1)
        Assert.Equal("Q Dashboard", oRibbon.Tabs.Single().Label)
        Assert.Equal({oRibbon.Wizard, oRibbon.Menu2, oRibbon.Menu1}, oRibbon.Tabs(0).Groups.Single().Items)
        Assert.Equal({"Cells Id", "Text<->Number", "Change sign", "Copy colors"}, oRibbon.Menu2.Items.Select(Function(o) o.Label))
        Assert.Equal({"Button2", "Button1", "Register"}, oRibbon.Menu1.Items.Where(Function(o) o.Visible).Select(Function(o) o.Name))
        Assert.Equal(6, oRibbon.Menu1.Items.Count)
        Assert.NotNull(oRibbon.Menu1.Image)
    End Sub

    <Fact>
    Sub GalleryAndToolsRunNothingWhileTheLicenceServerRefuses()
        Assert.True(QD_Enabledx())
        SaveSetting(APP_NAME, "Register", "Key", "ABC-123")
        ' A stored key still leaves QD_Enabledx True, because Accepts refuses every key.
        Assert.True(QD_Enabledx())
        PutBeside("QDCH.OCX")
        PutBeside("QDTOOLS.OCX")
        Dim oRibbon As Ribbon1 = oAddIn.CreateRibbonObjects()(0)
        For Each oButton In {oRibbon.Wizard, oRibbon.Button5, oRibbon.Button6, oRibbon.Button7, oRibbon.Button8}
            oButton.PerformClick()
        Next
        ' Both workbooks exist, so an empty console shows that none of these clicks reached
        ' Application.Run.
        Assert.Equal("", oOut.ToString())
    End Sub

    <Fact>
    Sub RegisterStoresNoKeyThatTheServerRefuses()
        Dim iTold As Integer
        ' Closes the message box that tells the user, so that the test waits for no one
        Dim oTimer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler oTimer.Tick, Sub()
                                    For Each oDialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                        oDialog.Close()
                                        iTold += 1
                                    Next
                                End Sub
        Dim oForm As New Formulario
        oForm.Show()
        oForm.TextBox1.Text = "ABC-123"
        ' The click handler runs within this call, so the timer must close its message before the
        ' asserts below run.
        oForm.btnRegister.PerformClick()
        oTimer.Dispose()
        oForm.Close()
        Assert.Equal(1, iTold)
        Assert.Equal("", GetSetting(APP_NAME, "Register", "Key"))
    End Sub

    <Fact>
    Sub ToolsRunTheirMacroInQDTools()
        ' QDTOOLS.OCX is not yet beside the add-in, so Workbooks.Open throws for the missing file.
        Assert.ThrowsAny(Of Exception)(Sub() OpenXlFile_And_Run("QDTOOLS.OCX", "cambiar_signo_QDC"))
        PutBeside("QDTOOLS.OCX")
        OpenXlFile_And_Run("QDTOOLS.OCX", "cambiar_signo_QDC")
        Assert.Equal("Run QDTOOLS.OCX!cambiar_signo_QDC", oOut.ToString().Trim())
    End Sub

    <Fact>
    Sub TheGalleryRunsShowGalleryInQDCH()
        PutBeside("QDCH.OCX")
        OpenXlFile("QDCH.OCX", "ShowGallery")
        Assert.Equal("Run QDCH.OCX!ShowGallery", oOut.ToString().Trim())
    End Sub

End Class
