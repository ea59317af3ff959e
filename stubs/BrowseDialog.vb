' Stand-in for the outside framework (MicroFour.StrataFrame): the Browse dialog, which searches a business
' object's table on the fields that the user fills in and loads the picked rows into another business object.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports MicroFour.StrataFrame.BusinessFramework

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class SearchFieldItem
        Public Property FieldName As String
        Public Property FieldLabelText As String
        Public Property Key As String
        Public Property InitialValue As String
        Public Property InitiallyEnabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property DefaultSearchStyle As BrowseDialogAllSearchTypes
        Public Property AllowAdvanced As Boolean
        Public Property EnumType As String
        Public Property FieldMask As String
        Public Property IgnoreInitialValueIfNotVisible As Boolean
        Public Property PopulationDataSourceSettings As Object
        Public Property SecurityKey As String
        Public Property TextMaskFormat As MaskFormat
        Public Property TimeAction As BrowseDialogDateTimeAction
        Public Property TopMostText As String
        Public Property TopMostValue As String
    End Class

    Public Class BrowseColumnItem
        Public Property ColumnHeaderText As String
        Public Property ColumnHeaderWidth As Integer = 100
        Public Property ColumnTextAlignment As HorizontalAlignment
        ' Formats the row's values of DisplayFieldNames, in order: "{1}, {2}".
        Public Property FormatString As String = "{0}"
        Public Property DefaultSort As SortOrder
        Public Property PopulationType As ListViewColumnPopulationType
        Public Property RegExPattern As String
        Public Property RegExReplacementValue As String
    End Class

    Public Class BrowseResultsPopulationSettings
        Private ReadOnly _browseColumns As New List(Of BrowseColumnItem)
        Private ReadOnly _displayFieldNames As New List(Of String)

        Public ReadOnly Property BrowseColumns() As List(Of BrowseColumnItem)
            Get
                Return Me._browseColumns
            End Get
        End Property

        Public ReadOnly Property DisplayFieldNames() As List(Of String)
            Get
                Return Me._displayFieldNames
            End Get
        End Property
    End Class

    Public Class BrowseDialog
        Inherits Component

        Private ReadOnly _searchFields As New List(Of SearchFieldItem)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ' The full name of the business object type that is searched, such as "Business.CustomersBO".
        Public Property BusinessObjectType As String
        Public Property BusinessObjectToPopulate As BusinessLayer
        Public Property BrowseResultsLayout As New BrowseResultsPopulationSettings()

        Public ReadOnly Property SearchFields() As List(Of SearchFieldItem)
            Get
                Return Me._searchFields
            End Get
        End Property

        Public Function ShowDialog() As DialogResult
            Using window As New BrowseDialogWindow(Me)
                Return window.ShowDialog()
            End Using
        End Function

        ' Creates a business object of BusinessObjectType, from whichever loaded assembly holds it.
        Friend Function CreateBusinessObject() As BusinessLayer
            For Each loaded As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                Dim found As Type = loaded.GetType(Me.BusinessObjectType)
                If found IsNot Nothing Then Return CType(Activator.CreateInstance(found), BusinessLayer)
            Next
            Throw New TypeLoadException("Business object type not found: " & Me.BusinessObjectType)
        End Function

    End Class

    ' The dialog's window: a value box for each visible search field, Search, the results list, OK and Cancel.
    Friend Class BrowseDialogWindow
        Inherits Form

        Private ReadOnly _browseDialog As BrowseDialog
        Private ReadOnly _searchBoxes As New Dictionary(Of SearchFieldItem, TextBox)
        Private ReadOnly _results As New ListView()
        Private _found As DataTable

        Public Sub New(ByVal browseDialog As BrowseDialog)
            Me._browseDialog = browseDialog
            Me.Text = "Browse"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ShowInTaskbar = False

            Dim top As Integer = 12
            For Each field As SearchFieldItem In browseDialog.SearchFields
                If field.Visible Then
                    Dim caption As New System.Windows.Forms.Label()
                    caption.Text = field.FieldLabelText
                    caption.Location = New Point(12, top + 3)
                    caption.AutoSize = True
                    Dim box As New TextBox()
                    box.Name = field.Key
                    box.Text = field.InitialValue
                    box.Enabled = field.InitiallyEnabled
                    box.Location = New Point(100, top)
                    box.Width = 220
                    Me.Controls.Add(caption)
                    Me.Controls.Add(box)
                    Me._searchBoxes.Add(field, box)
                    top += 26
                End If
            Next

            Dim btnSearch As Button = Me.AddButton("btnSearch", "Search", New Point(340, 10))
            AddHandler btnSearch.Click, AddressOf Me.Search
            Me.AcceptButton = btnSearch

            Me._results.Name = "lvResults"
            Me._results.View = View.Details
            Me._results.FullRowSelect = True
            Me._results.MultiSelect = False
            Me._results.HideSelection = False
            Me._results.Location = New Point(12, top + 8)
            Me._results.Size = New Size(403, 200)
            For Each column As BrowseColumnItem In browseDialog.BrowseResultsLayout.BrowseColumns
                Me._results.Columns.Add(column.ColumnHeaderText, column.ColumnHeaderWidth, column.ColumnTextAlignment)
            Next
            Me.Controls.Add(Me._results)

            Dim buttonTop As Integer = Me._results.Bottom + 10
            Dim btnOK As Button = Me.AddButton("btnOK", "OK", New Point(259, buttonTop))
            AddHandler btnOK.Click, AddressOf Me.AcceptSelection
            Dim btnCancel As Button = Me.AddButton("btnCancel", "Cancel", New Point(340, buttonTop))
            btnCancel.DialogResult = DialogResult.Cancel
            Me.CancelButton = btnCancel
            Me.ClientSize = New Size(427, buttonTop + 35)
        End Sub

        Private Function AddButton(ByVal name As String, ByVal text As String, ByVal location As Point) As Button
            Dim btn As New Button()
            btn.Name = name
            btn.Text = text
            btn.Location = location
            Me.Controls.Add(btn)
            Return btn
        End Function

        ' Keeps the rows whose field equals each value typed; a field left empty is no criterion.
        Private Sub Search(ByVal sender As Object, ByVal e As EventArgs)
            ' Unlike the framework's dialog, which sends the criteria to the database as a query,
            ' this stub loads the business object's whole table from its XML file on each search
            ' and filters the rows in memory.
            Dim source As BusinessLayer = Me._browseDialog.CreateBusinessObject()
            source.FillAll()
            Me._found = source.CurrentDataTable.Clone()
            For Each row As DataRow In source.CurrentDataTable.Rows
                Dim matches As Boolean = True
                For Each pair As KeyValuePair(Of SearchFieldItem, TextBox) In Me._searchBoxes
                    ' Every field is matched on its whole value with case ignored;
                    ' DefaultSearchStyle and AllowAdvanced are never read, whereas the framework's
                    ' dialog also offers other comparison styles than equals.
                    If pair.Value.Text.Length > 0 AndAlso Not String.Equals(Convert.ToString(row(pair.Key.FieldName)), pair.Value.Text, StringComparison.CurrentCultureIgnoreCase) Then
                        matches = False
                    End If
                Next
                If matches Then Me._found.ImportRow(row)
            Next

            Dim layout As BrowseResultsPopulationSettings = Me._browseDialog.BrowseResultsLayout
            Me._results.BeginUpdate()
            Me._results.Items.Clear()
            For Each row As DataRow In Me._found.Rows
                Dim values As New List(Of Object)
                For Each fieldName As String In layout.DisplayFieldNames
                    values.Add(row(fieldName))
                Next
                Me._results.Items.Add(New ListViewItem(layout.BrowseColumns.Select(Function(column) String.Format(column.FormatString, values.ToArray())).ToArray()))
            Next
            Me._results.EndUpdate()
        End Sub

        ' Loads the rows found into BusinessObjectToPopulate, on the selected row (the first when none is selected).
        Private Sub AcceptSelection(ByVal sender As Object, ByVal e As EventArgs)
            If Me._found IsNot Nothing Then
                Dim selected As Integer = 0
                If Me._results.SelectedIndices.Count > 0 Then selected = Me._results.SelectedIndices(0)
                Me._browseDialog.BusinessObjectToPopulate.CopyDataFrom(Me._found, selected)
            End If
            Me.DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
