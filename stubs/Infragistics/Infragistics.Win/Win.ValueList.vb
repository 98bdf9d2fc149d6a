' Stand-in for Infragistics.Win (stubs/Infragistics): ValueList, ValueListItem and their collections
' (the items of option sets, combo editors and grid value lists), found by key and by index.
Imports System.Collections.ObjectModel

Namespace Infragistics.Win

    ''' <summary>A value with the text shown for it.</summary>
    Public Class ValueListItem
        Private _appearance As Appearance

        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object)
            Me.DataValue = dataValue
        End Sub
        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            Me.DisplayText = displayText
        End Sub

        Public Property DataValue As Object
        Public Property DisplayText As String
        Public Property Tag As Object
        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then _appearance = New Appearance
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
            End Set
        End Property

        ''' <summary>The text shown: DisplayText, else the value.</summary>
        Public Overrides Function ToString() As String
            If DisplayText IsNot Nothing Then Return DisplayText
            Return If(DataValue Is Nothing, "", DataValue.ToString())
        End Function
    End Class

    ''' <summary>The items of a list; tells its owner when it changes.</summary>
    Public Class ValueListItemsCollection
        Inherits Collection(Of ValueListItem)

        Public Event Changed As EventHandler

        Public Overloads Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim item As New ValueListItem(dataValue, displayText)
            Add(item)
            Return item
        End Function

        Public Sub AddRange(items As ValueListItem())
            If items Is Nothing Then Return
            For Each item As ValueListItem In items
                Add(item)
            Next
        End Sub

        ''' <summary>Removes the item at the index.</summary>
        Public Overloads Sub Remove(index As Integer)
            RemoveAt(index)
        End Sub

        ''' <summary>The index of the first item with the value (compared as text when the types differ), or -1.</summary>
        Public Function IndexOfValue(dataValue As Object) As Integer
            For i As Integer = 0 To Count - 1
                If ValuesEqual(Me(i).DataValue, dataValue) Then Return i
            Next
            Return -1
        End Function

        Friend Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not (TypeOf a Is String AndAlso TypeOf b Is String) Then
                Try
                    Return CDec(a) = CDec(b)
                Catch ex As Exception
                    Return False
                End Try
            End If
            If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then
                Try
                    Return CBool(a) = CBool(b)
                Catch ex As Exception
                    Return False
                End Try
            End If
            Return String.Equals(a.ToString(), b.ToString())
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As ValueListItem)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A named list of values with display texts (e.g. for a grid column).</summary>
    Public Class ValueList
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property DisplayStyle As ValueListDisplayStyle
        Public ReadOnly Property ValueListItems As New ValueListItemsCollection

        ''' <summary>The display text for a value, or Nothing when the list has no item for it.</summary>
        Public Function GetText(dataValue As Object) As String
            Dim i As Integer = ValueListItems.IndexOfValue(dataValue)
            Return If(i < 0, Nothing, ValueListItems(i).ToString())
        End Function
    End Class

    ''' <summary>Value lists found by key and by index.</summary>
    Public Class ValueListsCollection
        Inherits KeyedCollection(Of String, ValueList)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Protected Overrides Function GetKeyForItem(item As ValueList) As String
            Return item.Key
        End Function

        Public Overloads Function Add(key As String) As ValueList
            Dim vl As New ValueList(key)
            Add(vl)
            Return vl
        End Function

        Public Function Exists(key As String) As Boolean
            Return key IsNot Nothing AndAlso Contains(key)
        End Function
    End Class

End Namespace
