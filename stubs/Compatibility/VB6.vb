' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library), which cannot be
' had here: only the control arrays and the ShowForm call that the program uses.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        ''' <summary>Shows the form; Modal 1 shows it modally over its owner.</summary>
        Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Object = Nothing, Optional ByVal OwnerForm As Object = Nothing)
            If Modal IsNot Nothing AndAlso CInt(Modal) = 1 Then
                Form.ShowDialog(TryCast(OwnerForm, IWin32Window))
            Else
                Form.Show(TryCast(OwnerForm, IWin32Window))
            End If
        End Sub
    End Module

    ''' <summary>The controls of a VB6 control array, by index; each raises the array's events.</summary>
    Public MustInherit Class BaseControlArray(Of T As Component)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mItems As New Dictionary(Of Short, T)

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return mItems(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            mItems(Index) = o
            ' In this stub every array re-raises only Click plus what a subclass hooks in
            ' HookEvents, while the compatibility library's arrays also pass on their controls'
            ' other events.
            GetType(T).GetEvent("Click").AddEventHandler(o, New EventHandler(AddressOf OnClick))
            HookEvents(o)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each p As KeyValuePair(Of Short, T) In mItems
                If p.Value Is o Then Return p.Key
            Next
            Return -1
        End Function

        Public Event Click As EventHandler

        Protected Sub OnClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Protected Overridable Sub HookEvents(ByVal o As T)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits BaseControlArray(Of PictureBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)
        Public Event CheckedChanged As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookEvents(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(s, e) RaiseEvent CheckedChanged(s, e)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class HScrollBarArray
        Inherits BaseControlArray(Of HScrollBar)
        Public Event Scroll As ScrollEventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookEvents(ByVal o As HScrollBar)
            AddHandler o.Scroll, Sub(s, e) RaiseEvent Scroll(s, e)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)
        Public Event SelectedIndexChanged As EventHandler
        Public Event DropDown As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookEvents(ByVal o As ComboBox)
            AddHandler o.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(s, e)
            AddHandler o.DropDown, Sub(s, e) RaiseEvent DropDown(s, e)
        End Sub
    End Class

    Public Class ToolStripMenuItemArray
        Inherits BaseControlArray(Of ToolStripMenuItem)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
