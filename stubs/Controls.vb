' Stand-in for the larger program's shared controls, with the properties the screens' designers set.
Imports System.ComponentModel
Imports System.Drawing

Namespace TALMEBEX.Infrastructure.Control

    Public Enum AcceptedType
        [String]
    End Enum

    Public Class WICDataGridView
        Inherits DataGridView

        Public Property AddRowButton As Button
        Public Property RemoveRowButton As Button
        Public Property RowEditing As Integer
        Public Property RowValid As Boolean

        ''' <summary>Mono does not show a link column's text in its cells by itself.</summary>
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            Dim link = TryCast(Columns(e.ColumnIndex), DataGridViewLinkColumn)
            If link IsNot Nothing AndAlso link.UseColumnTextForLinkValue Then e.Value = link.Text
            MyBase.OnCellFormatting(e)
        End Sub

        ''' <summary>Mono does not refit Fill columns when a column is shown or hidden.</summary>
        Protected Overrides Sub OnColumnStateChanged(e As DataGridViewColumnStateChangedEventArgs)
            MyBase.OnColumnStateChanged(e)
            PerformLayout()
        End Sub

        ''' <summary>Maps the columns again when the binding source gets a new list or member:
        ''' Mono's grid only refreshes its rows then, and its columns would stay unbound.</summary>
        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            Dim source = TryCast(DataSource, BindingSource)
            If source Is Nothing Then Return
            AddHandler source.DataSourceChanged, Sub() BindingContext = New BindingContext()
            AddHandler source.DataMemberChanged, Sub() BindingContext = New BindingContext()
        End Sub

        ''' <summary>The common grid look: whole-row selection, no row headers, read only.</summary>
        Public Sub SetGridStyle()
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            RowHeadersVisible = False
            [ReadOnly] = True
            BackgroundColor = SystemColors.Window
        End Sub
    End Class

    Public Class WICComboBox
        Inherits ComboBox

        Public Property AllowNull As Boolean
        Public Property MyActiveList As IList
        Public Property MyList As IList
        Public Property [ReadOnly] As Boolean
        Public Property Type As AcceptedType
    End Class

    Public Class WICDateTimePicker
        Inherits DateTimePicker

        Public Enum BindTypes
            DateOnly
        End Enum

        Public Enum DateTypes
            NoDefault
        End Enum

        ''' <summary>Shows the date in the CustomFormat that the designer sets.</summary>
        Public Sub New()
            Format = DateTimePickerFormat.Custom
        End Sub

        Public Property BindType As BindTypes
        Public Property CanBeNull As Boolean
        Public Property DateAsSaved As DateTimeOffset
        Public Property DateOnly As Date
        Public Property DateType As DateTypes
        Public Property IncompleteDate As Boolean
        Public Property NullableDateAsSaved As DateTimeOffset
        Public Property Offset As DateTimeOffset
        Public Property [ReadOnly] As Boolean
        Public Property SuppressValidation As Boolean
        Public Property UseTime As Boolean
        Public Property UseUTC As Boolean
        Public Property UsingShortDate As Boolean
    End Class

    ''' <summary>Keeps the settings it is given for each control until CleanUp.</summary>
    Public Class WICExtender
        Inherits Component
        Private ReadOnly _settings As New Dictionary(Of Windows.Forms.Control, Dictionary(Of String, Object))

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Private Sub Keep(control As Windows.Forms.Control, name As String, value As Object)
            If Not _settings.ContainsKey(control) Then _settings(control) = New Dictionary(Of String, Object)
            _settings(control)(name) = value
        End Sub

        Public Sub SetNeverResize(control As Windows.Forms.Control, value As Boolean)
            Keep(control, "NeverResize", value)
        End Sub

        Public Sub SetRequired(control As Windows.Forms.Control, value As Boolean)
            Keep(control, "Required", value)
        End Sub

        Public Sub SetCanBeNegative(control As Windows.Forms.Control, value As Boolean)
            Keep(control, "CanBeNegative", value)
        End Sub

        Public Sub SetIntegerLength(control As Windows.Forms.Control, value As Byte)
            Keep(control, "IntegerLength", value)
        End Sub

        Public Sub SetValueType(control As Windows.Forms.Control, value As AcceptedType)
            Keep(control, "ValueType", value)
        End Sub

        Public Sub CleanUp()
            _settings.Clear()
        End Sub
    End Class

End Namespace
