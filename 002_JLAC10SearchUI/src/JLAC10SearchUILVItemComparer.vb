' Compares two ListView items by the text of one subitem column for list sorting. A constructor
' argument of True sorts ascending and False sorts descending.
Option Strict On
Option Explicit On 

Imports System.Windows.Forms
Imports System.Collections

Public Class JLAC10SearchUILVItemComparer
    Implements IComparer

    Private order As SortOrder
    Private col As Integer

    Public Sub New(ByVal column As Integer, ByVal theOrder As Boolean)
        col = column
        If theOrder = True Then
            order = SortOrder.Ascending
        Else
            order = SortOrder.Descending
        End If
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Both objects must be ListViewItems with more than col subitems. String.Compare here is
        ' culture-aware and case-sensitive.
        Dim returnVal As Integer = System.String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)

        If order = SortOrder.Ascending Then
            Return returnVal
        Else
            Return (-returnVal)
        End If
    End Function
End Class
