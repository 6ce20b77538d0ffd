Partial Class Ribbon1
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer.
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab1 = Me.Factory.CreateRibbonTab
        Me.Group1 = Me.Factory.CreateRibbonGroup
        Me.Wizard = Me.Factory.CreateRibbonButton
        Me.Menu2 = Me.Factory.CreateRibbonMenu
        Me.Button5 = Me.Factory.CreateRibbonButton
        Me.Button6 = Me.Factory.CreateRibbonButton
        Me.Button7 = Me.Factory.CreateRibbonButton
        Me.Button8 = Me.Factory.CreateRibbonButton
        Me.Menu1 = Me.Factory.CreateRibbonMenu
        Me.Button2 = Me.Factory.CreateRibbonButton
        Me.Button1 = Me.Factory.CreateRibbonButton
        Me.Support = Me.Factory.CreateRibbonButton
        Me.Button4 = Me.Factory.CreateRibbonButton
        Me.Register = Me.Factory.CreateRibbonButton
        Me.Button3 = Me.Factory.CreateRibbonButton
        Me.Tab1.SuspendLayout()
        Me.Group1.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Groups.Add(Me.Group1)
        Me.Tab1.Label = "Q Dashboard"
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Tag = "Q Dashboard"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.Wizard)
        Me.Group1.Items.Add(Me.Menu2)
        Me.Group1.Items.Add(Me.Menu1)
        Me.Group1.Label = "Quick Dashboard Charts"
        Me.Group1.Name = "Group1"
        '
        'Wizard
        '
        Me.Wizard.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Wizard.Label = "Charts Gallery"
        Me.Wizard.Name = "Wizard"
        Me.Wizard.OfficeImageId = "ChartStylesGallery"
        Me.Wizard.ShowImage = True
        '
        'Menu2
        '
        Me.Menu2.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Menu2.Items.Add(Me.Button5)
        Me.Menu2.Items.Add(Me.Button6)
        Me.Menu2.Items.Add(Me.Button7)
        Me.Menu2.Items.Add(Me.Button8)
        Me.Menu2.Label = "MyTools"
        Me.Menu2.Name = "Menu2"
        Me.Menu2.OfficeImageId = "ControlsGallery"
        Me.Menu2.ShowImage = True
        Me.Menu2.Tag = "HLP - FunctionsLogicalInsertGallery"
        '
        'Button5
        '
        Me.Button5.Label = "Cells Id"
        Me.Button5.Name = "Button5"
        Me.Button5.OfficeImageId = "EquationMatrixGallery"
        Me.Button5.ShowImage = True
        '
        'Button6
        '
        Me.Button6.Label = "Text<->Number"
        Me.Button6.Name = "Button6"
        Me.Button6.OfficeImageId = "RecordsInsertSubdatasheet"
        Me.Button6.ShowImage = True
        '
        'Button7
        '
        Me.Button7.Label = "Change sign"
        Me.Button7.Name = "Button7"
        Me.Button7.OfficeImageId = "CitationMark"
        Me.Button7.ShowImage = True
        '
        'Button8
        '
        Me.Button8.Label = "Copy colors"
        Me.Button8.Name = "Button8"
        Me.Button8.OfficeImageId = "AppointmentColorDialog"
        Me.Button8.ShowImage = True
        '
        'Menu1
        '
        Me.Menu1.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Menu1.Image = My.Resources.Resources.logo1
        Me.Menu1.Items.Add(Me.Button2)
        Me.Menu1.Items.Add(Me.Button1)
        Me.Menu1.Items.Add(Me.Support)
        Me.Menu1.Items.Add(Me.Button4)
        Me.Menu1.Items.Add(Me.Register)
        Me.Menu1.Items.Add(Me.Button3)
        Me.Menu1.Label = "BribeRo"
        Me.Menu1.Name = "Menu1"
        Me.Menu1.ShowImage = True
        '
        'Button2
        '
        Me.Button2.Label = "Help"
        Me.Button2.Name = "Button2"
        Me.Button2.OfficeImageId = "ContentsAndIndex"
        Me.Button2.ScreenTip = "Help"
        Me.Button2.ShowImage = True
        Me.Button2.SuperTip = "Help"
        '
        'Button1
        '
        Me.Button1.Label = "BribeRo"
        Me.Button1.Name = "Button1"
        Me.Button1.OfficeImageId = "ShowTimeZones"
        Me.Button1.ScreenTip = "Help"
        Me.Button1.ShowImage = True
        Me.Button1.SuperTip = "Help"
        '
        'Support
        '
        Me.Support.Label = "Support"
        Me.Support.Name = "Support"
        Me.Support.OfficeImageId = "ShowTimeZones"
        Me.Support.ScreenTip = "Help"
        Me.Support.ShowImage = True
        Me.Support.SuperTip = "Help"
        Me.Support.Visible = False
        '
        'Button4
        '
        Me.Button4.Label = "Advisor"
        Me.Button4.Name = "Button4"
        Me.Button4.OfficeImageId = "ShowTimeZones"
        Me.Button4.ScreenTip = "Help"
        Me.Button4.ShowImage = True
        Me.Button4.SuperTip = "Help"
        Me.Button4.Visible = False
        '
        'Register
        '
        Me.Register.Label = "Register"
        Me.Register.Name = "Register"
        Me.Register.OfficeImageId = "FileDocumentEncrypt"
        Me.Register.ScreenTip = "Register"
        Me.Register.ShowImage = True
        Me.Register.SuperTip = "Register"
        '
        'Button3
        '
        Me.Button3.Label = "Faq"
        Me.Button3.Name = "Button3"
        Me.Button3.OfficeImageId = "ShowTimeZones"
        Me.Button3.ScreenTip = "Help"
        Me.Button3.ShowImage = True
        Me.Button3.SuperTip = "Help"
        Me.Button3.Visible = False
        '
        'Ribbon1
        '
        Me.Name = "Ribbon1"
        Me.RibbonType = "Microsoft.Excel.Workbook"
        Me.Tabs.Add(Me.Tab1)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()

    End Sub

    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Wizard As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button2 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Menu1 As Microsoft.Office.Tools.Ribbon.RibbonMenu
    Friend WithEvents Register As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Menu2 As Microsoft.Office.Tools.Ribbon.RibbonMenu
    Friend WithEvents Support As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button1 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button4 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button3 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button5 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button6 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button7 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button8 As Microsoft.Office.Tools.Ribbon.RibbonButton

    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab

End Class

<System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "12.0.0.0")> _
<System.Diagnostics.DebuggerNonUserCode()> _
Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Friend ReadOnly Property Ribbon1() As Ribbon1
        Get
            Return Me.GetRibbon(Of Ribbon1)()
        End Get
    End Property

    Friend Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub
End Class
