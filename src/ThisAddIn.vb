''' <summary>
''' The add-in, as the add-in runtime loads it into Excel.
''' </summary>
Public NotInheritable Class ThisAddIn

    Friend Application As Microsoft.Office.Interop.Excel.Application

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Excel.ApplicationFactory, ByVal application As Microsoft.Office.Interop.Excel.Application)
        Globals.Factory = factory
        Globals.ThisAddIn = Me
        Me.Application = application
    End Sub

    ''' <summary>
    ''' The runtime asks the add-in for its ribbons.
    ''' </summary>
    Public Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.RibbonBase()
        Return New Microsoft.Office.Tools.Ribbon.RibbonBase() {New Ribbon1()}
    End Function

End Class

Friend NotInheritable Class Globals

    Friend Shared Factory As Microsoft.Office.Tools.Excel.ApplicationFactory
    Friend Shared ThisAddIn As ThisAddIn

    Friend Shared ReadOnly Property Ribbons() As ThisRibbonCollection
        Get
            Return New ThisRibbonCollection(Factory.GetRibbonFactory())
        End Get
    End Property

End Class
