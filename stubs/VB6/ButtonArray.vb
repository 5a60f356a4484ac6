Imports System.ComponentModel

''' <summary>
''' Replacement for the VB6 compatibility library's ButtonArray, which these machines lack: buttons
''' given an index by SetIndex raise one Click event, with the clicked button as sender.
''' </summary>
Public Class ButtonArray
    Inherits Component
    Implements ISupportInitialize

    Private ReadOnly indexes As New Dictionary(Of Button, Short)

    Public Event Click As EventHandler

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Sub SetIndex(ByVal button As Button, ByVal index As Short)
        If Not indexes.ContainsKey(button) Then AddHandler button.Click, AddressOf ButtonClick
        indexes(button) = index
    End Sub

    Public Function GetIndex(ByVal button As Button) As Short
        Return indexes(button)
    End Function

    Private Sub ButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Click(sender, e)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
