' Stand-in for the VB6 compatibility library's control arrays (LabelArray, TextBoxArray, RadioButtonArray,
' ComboBoxArray, ButtonArray, GroupBoxArray, CheckBoxArray): controls registered under a Short index,
' VB6-style Load/Unload of elements, and the element events the forms handle through the array.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' The index map, Load and Unload shared by the control arrays. Subclasses attach the element
    ''' events they raise (Hook) and copy the properties of their control type on Load (CopyProperties).
    ''' </summary>
    Public MustInherit Class BaseControlArray(Of T As {Control, New})
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly elements As New Dictionary(Of Short, T)

        Protected Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The element at Index.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return elements(Index)
            End Get
        End Property

        ''' <summary>Registers a control as element Index and attaches its events.</summary>
        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            elements(Index) = o
            Hook(o)
        End Sub

        ''' <summary>The index of an element.</summary>
        Public Function GetIndex(ByVal o As T) As Short
            For Each pair As KeyValuePair(Of Short, T) In elements
                If pair.Value Is o Then Return pair.Key
            Next
            Throw New ArgumentException("The control is not an element of this control array.")
        End Function

        ''' <summary>
        ''' Creates element Index as a copy of element 0: same type, properties, parent and place in
        ''' the parent's z-order (just in front of element 0), invisible as in VB6.
        ''' </summary>
        Public Sub Load(ByVal Index As Short)
            Dim source As T = elements(0)
            Dim c As New T()
            CopyProperties(source, c)
            c.Font = source.Font
            c.ForeColor = source.ForeColor
            c.BackColor = source.BackColor
            c.Cursor = source.Cursor
            c.RightToLeft = source.RightToLeft
            c.ImeMode = source.ImeMode
            c.Enabled = source.Enabled
            c.TabStop = source.TabStop
            c.TabIndex = source.TabIndex
            c.Text = source.Text
            c.Size = source.Size
            c.Location = source.Location
            c.Visible = False
            elements.Add(Index, c)
            Hook(c)
            If source.Parent IsNot Nothing Then
                source.Parent.Controls.Add(c)
                source.Parent.Controls.SetChildIndex(c, source.Parent.Controls.GetChildIndex(source))
            End If
        End Sub

        ''' <summary>Removes element Index from its parent and disposes it.</summary>
        Public Sub Unload(ByVal Index As Short)
            Dim c As T = elements(Index)
            If c.Parent IsNot Nothing Then c.Parent.Controls.Remove(c)
            elements.Remove(Index)
            c.Dispose()
        End Sub

        ''' <summary>Attaches the handlers that raise the array's events for an element.</summary>
        Protected Overridable Sub Hook(ByVal o As T)
        End Sub

        ''' <summary>Copies the properties particular to the control type on Load.</summary>
        Protected Overridable Sub CopyProperties(ByVal source As T, ByVal target As T)
        End Sub

        ' Elements are registered as the designer code sets them up, so there is nothing to defer.
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)

        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal o As Label)
            AddHandler o.Click, Sub(sender, e) RaiseEvent Click(sender, e)
        End Sub

        Protected Overrides Sub CopyProperties(ByVal source As Label, ByVal target As Label)
            target.AutoSize = source.AutoSize
            target.AutoEllipsis = source.AutoEllipsis
            target.BorderStyle = source.BorderStyle
            target.TextAlign = source.TextAlign
            target.UseMnemonic = source.UseMnemonic
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)

        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event MouseUp As MouseEventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal o As TextBox)
            AddHandler o.Enter, Sub(sender, e) RaiseEvent Enter(sender, e)
            AddHandler o.Leave, Sub(sender, e) RaiseEvent Leave(sender, e)
            AddHandler o.KeyDown, Sub(sender, e) RaiseEvent KeyDown(sender, e)
            AddHandler o.KeyPress, Sub(sender, e) RaiseEvent KeyPress(sender, e)
            AddHandler o.MouseUp, Sub(sender, e) RaiseEvent MouseUp(sender, e)
        End Sub

        Protected Overrides Sub CopyProperties(ByVal source As TextBox, ByVal target As TextBox)
            target.AcceptsReturn = source.AcceptsReturn
            target.BorderStyle = source.BorderStyle
            target.MaxLength = source.MaxLength
            target.Multiline = source.Multiline
            target.TextAlign = source.TextAlign
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal o As ComboBox)
            AddHandler o.SelectedIndexChanged, Sub(sender, e) RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)

        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal o As Button)
            AddHandler o.Click, Sub(sender, e) RaiseEvent Click(sender, e)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)

        Public Event CheckStateChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal o As CheckBox)
            AddHandler o.CheckStateChanged, Sub(sender, e) RaiseEvent CheckStateChanged(sender, e)
        End Sub
    End Class

End Namespace
