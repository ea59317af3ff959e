' Stand-in for the outside framework (MicroFour.StrataFrame): the business-object base class.
' In place of a database server, it reads its table from the XML file <TableName>.xml in the program's folder.
Imports System.ComponentModel
Imports System.Data
Imports System.IO

Namespace MicroFour.StrataFrame.BusinessFramework

    Public Class BusinessLayer
        Inherits Component

        Private _table As New DataTable()
        Private _rowIndex As Integer = -1

        ' Raised when the current row changes; bound controls follow it.
        Public Event Navigated As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ParentContainer As System.Windows.Forms.ContainerControl

        Public Property SynchronizingObject As ISynchronizeInvoke

        Public Overridable ReadOnly Property TableName() As String
            Get
                Return String.Empty
            End Get
        End Property

        Public ReadOnly Property CurrentDataTable() As DataTable
            Get
                Return Me._table
            End Get
        End Property

        ' The value of a field in the current row; Nothing when there is no current row.
        Default Public ReadOnly Property Item(ByVal fieldName As String) As Object
            Get
                If Me._rowIndex < 0 Then Return Nothing
                Return Me._table.Rows(Me._rowIndex)(fieldName)
            End Get
        End Property

        Public Sub FillAll()
            Dim ds As New DataSet()
            ds.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Me.TableName & ".xml"))
            Me._table = ds.Tables(Me.TableName)
            Me.MoveAbsolute(0)
        End Sub

        Public Sub CopyDataFrom(ByVal table As DataTable, ByVal rowIndex As Integer)
            Me._table = table.Copy()
            Me.MoveAbsolute(rowIndex)
        End Sub

        Public Sub MoveAbsolute(ByVal index As Integer)
            Me._rowIndex = Math.Min(Math.Max(index, 0), Me._table.Rows.Count - 1)
            RaiseEvent Navigated(Me, EventArgs.Empty)
        End Sub

        Public Sub MoveFirst()
            Me.MoveAbsolute(0)
        End Sub

        Public Sub MovePrevious()
            Me.MoveAbsolute(Me._rowIndex - 1)
        End Sub

        Public Sub MoveNext()
            Me.MoveAbsolute(Me._rowIndex + 1)
        End Sub

        Public Sub MoveLast()
            Me.MoveAbsolute(Me._table.Rows.Count - 1)
        End Sub

    End Class

End Namespace
