' Does the Office host's part: loads the add-in, prints its ribbon, then clicks each control named on
' the command line, in order.
Module Program

    ''' <summary>
    ''' Filled by Print while it walks the ribbon, keyed by control Name; a later button with the
    ''' same Name replaces the earlier one.
    ''' </summary>
    ReadOnly oButtons As New Dictionary(Of String, RibbonButton)

    <STAThread>
    Sub Main(ByVal args As String())
        Dim oAddIn As New Generador.ThisAddIn(New Microsoft.Office.Tools.Excel.ApplicationFactory, New Microsoft.Office.Interop.Excel.Application)
        Dim oRibbon As RibbonBase = oAddIn.CreateRibbonObjects()(0)
        ' Load is raised before the walk, so the listing and oButtons show the ribbon as its Load
        ' handlers leave it.
        oRibbon.PerformLoad()
        For Each oTab As RibbonTab In oRibbon.Tabs
            Console.WriteLine("Tab: " & oTab.Label)
            For Each oGroup As RibbonGroup In oTab.Groups
                Console.WriteLine("  Group: " & oGroup.Label)
                Print(oGroup.Items, "    ")
            Next
        Next
        For Each sName As String In args
            Console.WriteLine("Click " & sName)
            Try
                ' A name that no button has throws KeyNotFoundException, which is reported like a
                ' handler's own error, so the remaining names still run.
                oButtons(sName).PerformClick()
            Catch ex As Exception
                Console.WriteLine("  Error: " & ex.Message)
            End Try
        Next
    End Sub

    Sub Print(ByVal oItems As List(Of RibbonControl), ByVal sIndent As String)
        For Each oItem As RibbonControl In oItems
            Console.WriteLine(sIndent & oItem.Name & ": " & oItem.Label & If(oItem.Visible, "", " (hidden)"))
            If TypeOf oItem Is RibbonMenu Then Print(CType(oItem, RibbonMenu).Items, sIndent & "  ")
            If TypeOf oItem Is RibbonButton Then oButtons(oItem.Name) = CType(oItem, RibbonButton)
        Next
    End Sub

End Module
