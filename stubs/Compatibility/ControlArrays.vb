' Stands in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility): control arrays.
' Each holds controls under an index and passes their events on, with the control as sender.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Keeps controls under Short indexes: SetIndex stores a control (replacing any control already
    ''' at that index) and hooks its event onto the array's own event, and GetIndex finds a
    ''' control's index by reference, giving -1 when absent.
    ''' </summary>
    Public MustInherit Class ControlArray(Of T As Class)
        Inherits Component
        Implements ISupportInitialize

        Protected ReadOnly Members As New Collections.Generic.Dictionary(Of Short, T)

        Protected Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal member As T, ByVal index As Short)
            Members(index) = member
            Hook(member)
        End Sub

        Public Function GetIndex(ByVal member As Object) As Short
            For Each pair As Collections.Generic.KeyValuePair(Of Short, T) In Members
                If pair.Value Is member Then Return pair.Key
            Next
            Return -1
        End Function

        Protected MustOverride Sub Hook(ByVal member As T)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class TextBoxArray
        Inherits ControlArray(Of TextBox)

        Public Event Leave As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As TextBox
            Get
                Return Members(index)
            End Get
        End Property

        Protected Overrides Sub Hook(ByVal member As TextBox)
            AddHandler member.Leave, Sub(sender, e) RaiseEvent Leave(sender, e)
        End Sub

    End Class

    Public Class ToolStripMenuItemArray
        Inherits ControlArray(Of ToolStripMenuItem)

        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal member As ToolStripMenuItem)
            AddHandler member.Click, Sub(sender, e) RaiseEvent Click(sender, e)
        End Sub

    End Class

End Namespace
