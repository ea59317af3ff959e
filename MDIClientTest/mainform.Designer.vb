<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ThemedLinkMenuItem1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem()
        Me.gfhMain = New MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader(Me.components)
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.tcActions = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedContainer()
        Me.tlmActions = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenu()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.tcActions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcActions.SuspendLayout()
        Me.SuspendLayout()
        '
        'gfhMain
        '
        Me.gfhMain.DetailText = "Demonstrate that the Searching on a BrowseDialog doesn't work with MDI forms."
        Me.gfhMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.gfhMain.Location = New System.Drawing.Point(0, 0)
        Me.gfhMain.Name = "gfhMain"
        Me.gfhMain.ParentContainer = Me
        Me.gfhMain.PrimaryGradient = System.Drawing.Color.BlanchedAlmond
        Me.gfhMain.PropertyToLocalize = "Title"
        Me.gfhMain.SecondaryGradient = System.Drawing.Color.Orange
        Me.gfhMain.Size = New System.Drawing.Size(892, 60)
        Me.gfhMain.SpecialEffect = MicroFour.StrataFrame.UI.Windows.Forms.ApplicationThemeEffects.Gradient
        Me.gfhMain.TabIndex = 0
        Me.gfhMain.Title = "BrowseDialog OnLoad Test: MDI Version"
        Me.gfhMain.TitleColor = System.Drawing.Color.DarkSlateGray
        Me.gfhMain.TitleShadowAlpha = 100
        Me.gfhMain.TitleShadowColor = System.Drawing.Color.White
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.tcActions)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 60)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(181, 429)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'tcActions
        '
        Me.tcActions.CloseButtonStyle = MicroFour.StrataFrame.UI.CloseButtonType.None
        Me.tcActions.Controls.Add(Me.tlmActions)
        Me.tcActions.Location = New System.Drawing.Point(3, 3)
        Me.tcActions.MinimizeBodyBehavior = MicroFour.StrataFrame.UI.MinimizeBodyBehaviorType.None
        Me.tcActions.Name = "tcActions"
        Me.tcActions.ParentContainer = Me
        Me.tcActions.Size = New System.Drawing.Size(178, 191)
        Me.tcActions.SpecialEffect = MicroFour.StrataFrame.UI.Windows.Forms.ApplicationThemeEffects.Gradient
        Me.tcActions.TabIndex = 0
        Me.tcActions.Title = "Actions"
        Me.tcActions.TitlePrimaryColor = System.Drawing.Color.Linen
        Me.tcActions.TitleSecondaryColor = System.Drawing.Color.BurlyWood
        Me.tcActions.TitleShadow = False
        '
        'tlmActions
        '
        Me.tlmActions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlmActions.GradientBegin = System.Drawing.Color.BlanchedAlmond
        Me.tlmActions.GradientEnd = System.Drawing.Color.Moccasin
        ThemedLinkMenuItem1.Key = "customers"
        ThemedLinkMenuItem1.Title = "View Customers"
        Me.tlmActions.ItemCollection.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem() {ThemedLinkMenuItem1})
        Me.tlmActions.LinkedPanelManager = Nothing
        Me.tlmActions.Location = New System.Drawing.Point(2, 27)
        Me.tlmActions.Name = "tlmActions"
        Me.tlmActions.Size = New System.Drawing.Size(174, 162)
        Me.tlmActions.SubItemBackgroundGradientEnd = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tlmActions.TabIndex = 0
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 489)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.gfhMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.IsMdiContainer = True
        Me.Name = "MainForm"
        Me.ShowInTaskbar = True
        Me.Text = ""
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.tcActions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcActions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gfhMain As MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tcActions As MicroFour.StrataFrame.UI.Windows.Forms.ThemedContainer
    Friend WithEvents tlmActions As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenu

End Class
