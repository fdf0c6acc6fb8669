' Stand-in for the DevExpress XtraEditors editor base and StyleController: the shared part of the
' editors (edit value, EditValueChanged, style, keys and focus handed on from the Windows Forms control
' inside), because DevExpress cannot be had here.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' An editor: a control around one Windows Forms control that does the editing. EditValue
    ''' keeps what was last set or entered; EditValueChanged is raised whenever it changes.
    ''' </summary>
    Public MustInherit Class BaseEdit
        Inherits Control

        Private m_editValue As Object
        Private m_styleController As StyleController
        Private m_inner As Control

        Public Event EditValueChanged As EventHandler

        Friend MustOverride ReadOnly Property Item() As RepositoryItem

        ''' <summary>
        ''' Shows the current EditValue in the inner control.
        ''' </summary>
        Friend MustOverride Sub ShowEditValue()

        Public Property EditValue() As Object
            Get
                Return GetEditValue()
            End Get
            Set(ByVal value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        Friend Overridable Function GetEditValue() As Object
            Return m_editValue
        End Function

        ''' <summary>
        ''' Stores a value; show is False when the inner control already shows it (the user
        ''' entered it).
        ''' </summary>
        Friend Sub SetEditValue(ByVal value As Object, ByVal show As Boolean)
            Dim changed As Boolean = Not SameValue(m_editValue, value)
            m_editValue = value
            If show Then
                ShowEditValue()
            End If
            ' Values set while the designer initializes the Properties raise no event.
            If changed AndAlso (Item Is Nothing OrElse Not Item.IsInitializing) Then
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing Then Return b Is Nothing
            Return a.Equals(b)
        End Function

        Public Property StyleController() As StyleController
            Get
                Return m_styleController
            End Get
            Set(ByVal value As StyleController)
                If Not m_styleController Is Nothing Then
                    m_styleController.Editors.Remove(Me)
                End If
                m_styleController = value
                If Not value Is Nothing Then
                    value.Editors.Add(Me)
                End If
                ApplyStyle()
            End Set
        End Property

        Protected Overrides ReadOnly Property DefaultSize() As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        ''' <summary>
        ''' Makes inner the editing control: its keys reach the editor's KeyDown, KeyPress and
        ''' KeyUp handlers with the editor as sender, and focus given to the editor goes to it.
        ''' </summary>
        Friend Sub AttachInner(ByVal inner As Control)
            m_inner = inner
            AddHandler inner.KeyDown, AddressOf InnerKeyDown
            AddHandler inner.KeyPress, AddressOf InnerKeyPress
            AddHandler inner.KeyUp, AddressOf InnerKeyUp
        End Sub

        Private Sub InnerKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        Private Sub InnerKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            OnKeyPress(e)
        End Sub

        Private Sub InnerKeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            OnKeyUp(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not m_inner Is Nothing AndAlso m_inner.CanFocus Then
                m_inner.Focus()
            End If
        End Sub

        ''' <summary>
        ''' Called when the Properties change.
        ''' </summary>
        Friend Overridable Sub OnPropertiesChanged()
            ApplyStyle()
        End Sub

        ''' <summary>
        ''' The StyleController's style when there is one, else the Properties' own.
        ''' </summary>
        Friend Sub ApplyStyle()
            Dim style As ViewStyle = Nothing
            If Not m_styleController Is Nothing Then
                style = m_styleController.Style
            End If
            If style Is Nothing AndAlso Not Item Is Nothing Then
                style = Item.Style
            End If
            If style Is Nothing Then Return
            style.ApplyTo(Me)
            If Not m_inner Is Nothing Then
                style.ApplyTo(m_inner)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' A style shared by the editors that name this controller; they take its font and colours.
    ''' The border settings are kept only.
    ''' </summary>
    Public Class StyleController
        Inherits Component
        Implements ISupportInitialize

        Private m_borderStyle As BorderStyles
        Private m_buttonsStyle As BorderStyles
        Private m_popupBorderStyle As PopupBorderStyles
        Private m_style As ViewStyle
        Private ReadOnly m_editors As New List(Of BaseEdit)
        Private m_initializing As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BorderStyle() As BorderStyles
            Get
                Return m_borderStyle
            End Get
            Set(ByVal value As BorderStyles)
                m_borderStyle = value
            End Set
        End Property

        Public Property ButtonsStyle() As BorderStyles
            Get
                Return m_buttonsStyle
            End Get
            Set(ByVal value As BorderStyles)
                m_buttonsStyle = value
            End Set
        End Property

        Public Property PopupBorderStyle() As PopupBorderStyles
            Get
                Return m_popupBorderStyle
            End Get
            Set(ByVal value As PopupBorderStyles)
                m_popupBorderStyle = value
            End Set
        End Property

        Public Property Style() As ViewStyle
            Get
                Return m_style
            End Get
            Set(ByVal value As ViewStyle)
                m_style = value
                ApplyToEditors()
            End Set
        End Property

        Friend ReadOnly Property Editors() As List(Of BaseEdit)
            Get
                Return m_editors
            End Get
        End Property

        Private Sub ApplyToEditors()
            If m_initializing Then Return
            For Each editor As BaseEdit In m_editors
                editor.ApplyStyle()
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            ApplyToEditors()
        End Sub

    End Class

End Namespace
