Imports MicroFour.StrataFrame.UI
Imports MicroFour.StrataFrame.UI.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomersForm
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
        Dim BrowseResultsPopulationSettings1 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseResultsPopulationSettings = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseResultsPopulationSettings()
        Dim BrowseColumnItem1 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem()
        Dim BrowseColumnItem2 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem()
        Dim BrowseColumnItem3 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem()
        Dim SearchFieldItem1 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem()
        Dim SearchFieldItem2 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem()
        Dim SearchFieldItem3 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem()
        Dim SearchFieldItem4 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem()
        Me.GradientFormHeader1 = New MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader(Me.components)
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.MaintenanceFormToolStrip1 = New MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip()
        Me.bdCustomers = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialog(Me.components)
        Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.Label4 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.Label5 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.CustomersBO1 = New Business.CustomersBO(Me.components)
        Me.txtPK = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox()
        Me.txtFirstName = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox()
        Me.txtLastName = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox()
        Me.txtCity = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox()
        Me.txtEmail = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientFormHeader1
        '
        Me.GradientFormHeader1.DetailText = "Customer information. Click on Browse to select the customer(s) to view."
        Me.GradientFormHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GradientFormHeader1.Location = New System.Drawing.Point(0, 0)
        Me.GradientFormHeader1.Name = "GradientFormHeader1"
        Me.GradientFormHeader1.ParentContainer = Me
        Me.GradientFormHeader1.PrimaryGradient = System.Drawing.Color.Silver
        Me.GradientFormHeader1.PropertyToLocalize = "Title"
        Me.GradientFormHeader1.SecondaryGradient = System.Drawing.Color.WhiteSmoke
        Me.GradientFormHeader1.Size = New System.Drawing.Size(442, 60)
        Me.GradientFormHeader1.SpecialEffect = MicroFour.StrataFrame.UI.Windows.Forms.ApplicationThemeEffects.Glass
        Me.GradientFormHeader1.TabIndex = 0
        Me.GradientFormHeader1.Title = "Customers"
        Me.GradientFormHeader1.TitleShadow = False
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.txtEmail)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.txtCity)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.txtLastName)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.txtFirstName)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.txtPK)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label5)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label4)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label3)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(442, 157)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(442, 182)
        Me.ToolStripContainer1.TabIndex = 1
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MaintenanceFormToolStrip1)
        '
        'MaintenanceFormToolStrip1
        '
        Me.MaintenanceFormToolStrip1.AllowMerge = False
        Me.MaintenanceFormToolStrip1.BrowseDialog = Me.bdCustomers
        Me.MaintenanceFormToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MaintenanceFormToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MaintenanceFormToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceFormToolStrip1.Name = "MaintenanceFormToolStrip1"
        Me.MaintenanceFormToolStrip1.ParentContainer = Me
        Me.MaintenanceFormToolStrip1.ShowBrowseBeforeNew = True
        Me.MaintenanceFormToolStrip1.Size = New System.Drawing.Size(442, 25)
        Me.MaintenanceFormToolStrip1.Stretch = True
        Me.MaintenanceFormToolStrip1.TabIndex = 0
        Me.MaintenanceFormToolStrip1.Text = "MaintenanceFormToolStrip1"
        Me.MaintenanceFormToolStrip1.UseAlternateThemeColors = True
        '
        'bdCustomers
        '
        BrowseColumnItem1.ColumnHeaderText = "City"
        BrowseColumnItem1.ColumnHeaderWidth = 120
        BrowseColumnItem1.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem1.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem1.FormatString = "{0}"
        BrowseColumnItem1.PopulationType = MicroFour.StrataFrame.UI.ListViewColumnPopulationType.AllFields
        BrowseColumnItem1.RegExPattern = ""
        BrowseColumnItem1.RegExReplacementValue = ""
        BrowseColumnItem2.ColumnHeaderText = "Name"
        BrowseColumnItem2.ColumnHeaderWidth = 120
        BrowseColumnItem2.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem2.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem2.FormatString = "{1}, {2}"
        BrowseColumnItem2.PopulationType = MicroFour.StrataFrame.UI.ListViewColumnPopulationType.AllFields
        BrowseColumnItem2.RegExPattern = ""
        BrowseColumnItem2.RegExReplacementValue = ""
        BrowseColumnItem3.ColumnHeaderText = "Email"
        BrowseColumnItem3.ColumnHeaderWidth = 120
        BrowseColumnItem3.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem3.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem3.FormatString = "{3}"
        BrowseColumnItem3.PopulationType = MicroFour.StrataFrame.UI.ListViewColumnPopulationType.AllFields
        BrowseColumnItem3.RegExPattern = ""
        BrowseColumnItem3.RegExReplacementValue = ""
        BrowseResultsPopulationSettings1.BrowseColumns.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem() {BrowseColumnItem1, BrowseColumnItem2, BrowseColumnItem3})
        BrowseResultsPopulationSettings1.DisplayFieldNames.AddRange(New String() {"cust_City", "cust_LastName", "cust_FirstName", "cust_Email"})
        Me.bdCustomers.BrowseResultsLayout = BrowseResultsPopulationSettings1
        Me.bdCustomers.BusinessObjectToPopulate = Me.CustomersBO1
        Me.bdCustomers.BusinessObjectType = "Business.CustomersBO"
        SearchFieldItem1.AllowAdvanced = True
        SearchFieldItem1.DefaultSearchStyle = MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes.SearchUsingEquals
        SearchFieldItem1.EnumType = ""
        SearchFieldItem1.FieldLabelText = "City"
        SearchFieldItem1.FieldMask = ""
        SearchFieldItem1.FieldName = "cust_City"
        SearchFieldItem1.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem1.InitiallyEnabled = True
        SearchFieldItem1.InitialValue = ""
        SearchFieldItem1.Key = "cust_City"
        SearchFieldItem1.PopulationDataSourceSettings = Nothing
        SearchFieldItem1.SecurityKey = ""
        SearchFieldItem1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem1.TimeAction = MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction.SearchWithoutTime
        SearchFieldItem1.TopMostText = "<Not Used>"
        SearchFieldItem1.TopMostValue = "-1"
        SearchFieldItem1.Visible = True
        SearchFieldItem2.AllowAdvanced = True
        SearchFieldItem2.DefaultSearchStyle = MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes.SearchUsingEquals
        SearchFieldItem2.EnumType = ""
        SearchFieldItem2.FieldLabelText = "First Name"
        SearchFieldItem2.FieldMask = ""
        SearchFieldItem2.FieldName = "cust_FirstName"
        SearchFieldItem2.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem2.InitiallyEnabled = True
        SearchFieldItem2.InitialValue = ""
        SearchFieldItem2.Key = "cust_FirstName"
        SearchFieldItem2.PopulationDataSourceSettings = Nothing
        SearchFieldItem2.SecurityKey = ""
        SearchFieldItem2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem2.TimeAction = MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction.SearchWithoutTime
        SearchFieldItem2.TopMostText = "<Not Used>"
        SearchFieldItem2.TopMostValue = "-1"
        SearchFieldItem2.Visible = True
        SearchFieldItem3.AllowAdvanced = True
        SearchFieldItem3.DefaultSearchStyle = MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes.SearchUsingEquals
        SearchFieldItem3.EnumType = ""
        SearchFieldItem3.FieldLabelText = "Last Name"
        SearchFieldItem3.FieldMask = ""
        SearchFieldItem3.FieldName = "cust_LastName"
        SearchFieldItem3.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem3.InitiallyEnabled = True
        SearchFieldItem3.InitialValue = ""
        SearchFieldItem3.Key = "cust_LastName"
        SearchFieldItem3.PopulationDataSourceSettings = Nothing
        SearchFieldItem3.SecurityKey = ""
        SearchFieldItem3.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem3.TimeAction = MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction.SearchWithoutTime
        SearchFieldItem3.TopMostText = "<Not Used>"
        SearchFieldItem3.TopMostValue = "-1"
        SearchFieldItem3.Visible = True
        SearchFieldItem4.AllowAdvanced = True
        SearchFieldItem4.DefaultSearchStyle = MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes.SearchUsingEquals
        SearchFieldItem4.EnumType = ""
        SearchFieldItem4.FieldLabelText = "Email"
        SearchFieldItem4.FieldMask = ""
        SearchFieldItem4.FieldName = "cust_Email"
        SearchFieldItem4.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem4.InitiallyEnabled = True
        SearchFieldItem4.InitialValue = ""
        SearchFieldItem4.Key = "cust_Email"
        SearchFieldItem4.PopulationDataSourceSettings = Nothing
        SearchFieldItem4.SecurityKey = ""
        SearchFieldItem4.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem4.TimeAction = MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction.SearchWithoutTime
        SearchFieldItem4.TopMostText = "<Not Used>"
        SearchFieldItem4.TopMostValue = "-1"
        SearchFieldItem4.Visible = True
        Me.bdCustomers.SearchFields.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem() {SearchFieldItem1, SearchFieldItem2, SearchFieldItem3, SearchFieldItem4})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.IgnoreManageReadOnlyState = True
        Me.Label1.Location = New System.Drawing.Point(13, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.ParentContainer = Me
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.IgnoreManageReadOnlyState = True
        Me.Label2.Location = New System.Drawing.Point(17, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.ParentContainer = Me
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "First Name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.IgnoreManageReadOnlyState = True
        Me.Label3.Location = New System.Drawing.Point(16, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.ParentContainer = Me
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Last Name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.IgnoreManageReadOnlyState = True
        Me.Label4.Location = New System.Drawing.Point(16, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.ParentContainer = Me
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "City:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.IgnoreManageReadOnlyState = True
        Me.Label5.Location = New System.Drawing.Point(16, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.ParentContainer = Me
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Email:"
        '
        'CustomersBO1
        '
        Me.CustomersBO1.ParentContainer = Me
        Me.CustomersBO1.SynchronizingObject = Me
        '
        'txtPK
        '
        Me.txtPK.BindingEditable = True
        Me.txtPK.BindingField = "cust_pk"
        Me.txtPK.BusinessObject = Me.CustomersBO1
        Me.txtPK.BusinessObjectEvaluated = True
        Me.txtPK.Enabled = False
        Me.txtPK.IgnoreManageReadOnlyState = True
        Me.txtPK.Location = New System.Drawing.Point(114, 8)
        Me.txtPK.Name = "txtPK"
        Me.txtPK.Size = New System.Drawing.Size(100, 20)
        Me.txtPK.TabIndex = 5
        '
        'txtFirstName
        '
        Me.txtFirstName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFirstName.BindingEditable = True
        Me.txtFirstName.BindingField = "cust_FirstName"
        Me.txtFirstName.BusinessObject = Me.CustomersBO1
        Me.txtFirstName.BusinessObjectEvaluated = True
        Me.txtFirstName.Location = New System.Drawing.Point(114, 35)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(316, 20)
        Me.txtFirstName.TabIndex = 6
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLastName.BindingEditable = True
        Me.txtLastName.BindingField = "cust_LastName"
        Me.txtLastName.BusinessObject = Me.CustomersBO1
        Me.txtLastName.BusinessObjectEvaluated = True
        Me.txtLastName.Location = New System.Drawing.Point(114, 60)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(316, 20)
        Me.txtLastName.TabIndex = 7
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCity.BindingEditable = True
        Me.txtCity.BindingField = "cust_City"
        Me.txtCity.BusinessObject = Me.CustomersBO1
        Me.txtCity.BusinessObjectEvaluated = True
        Me.txtCity.Location = New System.Drawing.Point(114, 86)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(316, 20)
        Me.txtCity.TabIndex = 8
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BindingEditable = True
        Me.txtEmail.BindingField = "cust_Email"
        Me.txtEmail.BusinessObject = Me.CustomersBO1
        Me.txtEmail.BusinessObjectEvaluated = True
        Me.txtEmail.Location = New System.Drawing.Point(114, 112)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(316, 20)
        Me.txtEmail.TabIndex = 9
        '
        'CustomersForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 242)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.GradientFormHeader1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "CustomersForm"
        Me.PrimaryBusinessObject = Me.CustomersBO1
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = ""
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientFormHeader1 As MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents MaintenanceFormToolStrip1 As MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip
    Friend WithEvents bdCustomers As MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialog
    Friend WithEvents txtFirstName As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents CustomersBO1 As Business.CustomersBO
    Friend WithEvents txtPK As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label5 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label4 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents txtEmail As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents txtCity As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents txtLastName As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
End Class
