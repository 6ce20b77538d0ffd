' Stand-in for Office's add-in runtime (its ribbon classes and Excel's application factory), which
' can't run here: only the members that the add-in calls. The controls keep what the designer sets on
' them so that a host can show them, and the host raises a ribbon's Load and a button's Click.

Namespace Microsoft.Office.Core
    Public Enum RibbonControlSize
        RibbonControlSizeRegular
        RibbonControlSizeLarge
    End Enum
End Namespace

Namespace Microsoft.Office.Tools.Excel
    Public Class ApplicationFactory
        Private ReadOnly oRibbonFactory As New Microsoft.Office.Tools.Ribbon.RibbonFactory

        Public Function GetRibbonFactory() As Microsoft.Office.Tools.Ribbon.RibbonFactory
            Return oRibbonFactory
        End Function
    End Class
End Namespace

Namespace Microsoft.Office.Tools.Ribbon
    Public Class RibbonFactory
        ' The ribbons made with this factory, for RibbonCollectionBase
        Friend ReadOnly Ribbons As New List(Of RibbonBase)

        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab
        End Function

        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup
        End Function

        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton
        End Function

        Public Function CreateRibbonMenu() As RibbonMenu
            Return New RibbonMenu
        End Function
    End Class

    Public Class RibbonBase
        Inherits System.ComponentModel.Component

        Public ReadOnly Factory As RibbonFactory
        Public Name As String
        Public RibbonType As String
        Public ReadOnly Tabs As New List(Of RibbonTab)
        Public Event Load(ByVal sender As Object, ByVal e As RibbonUIEventArgs)

        Public Sub New(ByVal factory As RibbonFactory)
            Me.Factory = factory
            factory.Ribbons.Add(Me)
        End Sub

        ' The host raises Load once the ribbon is shown.
        Public Sub PerformLoad()
            RaiseEvent Load(Me, New RibbonUIEventArgs)
        End Sub
    End Class

    Public Class RibbonCollectionBase
        Private ReadOnly oFactory As RibbonFactory

        Public Sub New(ByVal factory As RibbonFactory)
            oFactory = factory
        End Sub

        Protected Function GetRibbon(Of T As RibbonBase)() As T
            Return oFactory.Ribbons.OfType(Of T)().FirstOrDefault()
        End Function
    End Class

    Public Class RibbonComponent
        Public Name As String
        Public Label As String
        Public Tag As Object
        Public Visible As Boolean = True

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(ByVal performLayout As Boolean)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent
        Public ReadOnly Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent
        Public ReadOnly Items As New List(Of RibbonControl)
    End Class

    Public Class RibbonControl
        Inherits RibbonComponent
        Public ControlSize As Microsoft.Office.Core.RibbonControlSize
        Public Image As System.Drawing.Image
        Public OfficeImageId As String
        Public ShowImage As Boolean
        Public ScreenTip As String
        Public SuperTip As String
    End Class

    Public Class RibbonMenu
        Inherits RibbonControl
        Public ReadOnly Items As New List(Of RibbonControl)
    End Class

    Public Class RibbonButton
        Inherits RibbonControl
        Public Event Click(ByVal sender As Object, ByVal e As RibbonControlEventArgs)

        ' The host raises Click when the user clicks the button.
        Public Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs)
        End Sub
    End Class

    Public Class RibbonUIEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs
    End Class
End Namespace
