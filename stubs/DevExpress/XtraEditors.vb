' Stand-in for DevExpress XtraEditors (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            ' This stub shows the standard Windows Forms message box, unlike DevExpress, which
            ' shows its own skinned dialog.
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New Repository.RepositoryItemTextEdit()
            ' Only ReadOnly is carried over from Properties to the box; other repository settings
            ' such as AllowNullInput have no effect in this stub.
            AddHandler Properties.Changed, Sub() Me.ReadOnly = Properties.ReadOnly
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemTextEdit

        ''' <summary>
        ''' EditValue always returns the Text string here, so setting Nothing or DBNull reads back
        ''' as "", unlike DevExpress, which keeps the assigned value.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button
    End Class

    Public Class LabelControl
        Inherits Label

        Private Shared ReadOnly LinkPattern As New Regex("<href\s*=\s*([^>]*)>(.*?)</href>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private m_AllowHtml As Boolean
        Private ReadOnly m_Hits As New List(Of KeyValuePair(Of Rectangle, Match))()

        Public Event HyperlinkClick As EventHandler(Of HyperlinkClickEventArgs)

        Public Property AllowHtmlString As Boolean
            Get
                Return m_AllowHtml
            End Get
            Set(value As Boolean)
                m_AllowHtml = value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property IsHtml As Boolean
            Get
                Return m_AllowHtml AndAlso Text IsNot Nothing AndAlso Text.Contains("<")
            End Get
        End Property

        Private Shared Function StripTags(s As String) As String
            Return Regex.Replace(s, "<[^>]+>", "")
        End Function

        Public ReadOnly Property DisplayText As String
            Get
                Return If(IsHtml, StripTags(Text), Text)
            End Get
        End Property

        Public Function PerformHyperlinkClick() As Boolean
            If Not m_AllowHtml OrElse Text Is Nothing Then Return False
            Dim m = LinkPattern.Match(Text)
            If Not m.Success Then Return False
            RaiseLink(m)
            Return True
        End Function

        Private Sub RaiseLink(m As Match)
            RaiseEvent HyperlinkClick(Me, New HyperlinkClickEventArgs(m.Groups(1).Value.Trim().Trim(""""c), StripTags(m.Groups(2).Value)))
        End Sub

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            If Not IsHtml Then Return MyBase.GetPreferredSize(proposedSize)
            Dim s = TextRenderer.MeasureText(DisplayText, Font)
            Return New Size(s.Width + Padding.Horizontal, s.Height + Padding.Vertical)
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        ''' <summary>
        ''' Only href tags become links; every other tag is stripped rather than applied, and text
        ''' is drawn from the top-left with no wrapping or alignment, unlike DevExpress, which
        ''' renders formatting tags such as bold and color.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not IsHtml Then
                MyBase.OnPaint(e)
                Return
            End If
            m_Hits.Clear()
            Dim x = Padding.Left, y = Padding.Top
            Dim pos = 0
            Const flags = TextFormatFlags.NoPadding Or TextFormatFlags.NoPrefix
            Using linkFont As New Font(Font, FontStyle.Underline)
                For Each m As Match In LinkPattern.Matches(Text)
                    Dim before = StripTags(Text.Substring(pos, m.Index - pos))
                    If before.Length > 0 Then
                        TextRenderer.DrawText(e.Graphics, before, Font, New Point(x, y), ForeColor, flags)
                        x += TextRenderer.MeasureText(e.Graphics, before, Font, Size.Empty, flags).Width
                    End If
                    Dim caption = StripTags(m.Groups(2).Value)
                    Dim sz = TextRenderer.MeasureText(e.Graphics, caption, linkFont, Size.Empty, flags)
                    TextRenderer.DrawText(e.Graphics, caption, linkFont, New Point(x, y), Color.Blue, flags)
                    m_Hits.Add(New KeyValuePair(Of Rectangle, Match)(New Rectangle(x, y, sz.Width, sz.Height), m))
                    x += sz.Width
                    pos = m.Index + m.Length
                Next
                Dim rest = StripTags(Text.Substring(pos))
                If rest.Length > 0 Then TextRenderer.DrawText(e.Graphics, rest, Font, New Point(x, y), ForeColor, flags)
            End Using
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Not IsHtml Then Return
            For Each h In m_Hits
                If h.Key.Contains(e.Location) Then
                    RaiseLink(h.Value)
                    Return
                End If
            Next
            ' Before the first paint m_Hits is empty, so a click anywhere raises the first link,
            ' unlike DevExpress, which raises HyperlinkClick only for a click on a link.
            If m_Hits.Count = 0 Then PerformHyperlinkClick()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
        Ellipsis
        Glyph
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum ScrollThumbStyle
        Rectangle
        ArrowDownRight
    End Enum

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private m_ReadOnly As Boolean
        Friend Event Changed As EventHandler

        Public Property Name As String
        Public Property AutoHeight As Boolean = True

        Public Property [ReadOnly] As Boolean
            Get
                Return m_ReadOnly
            End Get
            Set(value As Boolean)
                m_ReadOnly = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits List(Of RepositoryItem)
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New Controls.EditorButtonCollection()
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject()
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem
        Public Property Alignment As VertAlignment
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As Controls.BorderStyles
        Public Property Maximum As Integer = 10
        Public Property Middle As Integer = 5
        Public Property ScrollThumbStyle As ScrollThumbStyle
    End Class

End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class DXErrorProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_Provider As New ErrorProvider() With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Private ReadOnly m_Errors As New Dictionary(Of Control, String)()

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ContainerControl As ContainerControl
            Get
                Return m_Provider.ContainerControl
            End Get
            Set(value As ContainerControl)
                m_Provider.ContainerControl = value
            End Set
        End Property

        Public Sub SetError(control As Control, errorText As String)
            If control Is Nothing Then Return
            If String.IsNullOrEmpty(errorText) Then m_Errors.Remove(control) Else m_Errors(control) = errorText
            m_Provider.SetError(control, If(errorText, ""))
        End Sub

        Public Function GetError(control As Control) As String
            Dim text As String = Nothing
            If control IsNot Nothing AndAlso m_Errors.TryGetValue(control, text) Then Return text
            Return ""
        End Function

        Public ReadOnly Property HasErrors As Boolean
            Get
                Return m_Errors.Count > 0
            End Get
        End Property

        Public Sub ClearErrors()
            For Each c In m_Errors.Keys.ToList()
                m_Provider.SetError(c, "")
            Next
            m_Errors.Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_Provider.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
