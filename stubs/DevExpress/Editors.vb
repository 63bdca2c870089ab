' Stand-in for the DevExpress editors, which no registry here serves. It holds only the types and
' members that the program calls, each editor built on the Windows Forms control that does its work.
Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        NoBorder
        HotFlat
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class

    Public Class RadioGroupItem
        Friend ReadOnly Value As Object
        Friend ReadOnly Description As String

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Office2003
    End Enum

    Public Class LookAndFeelSettings
        Public Property Style As LookAndFeelStyle
    End Class

End Namespace

Namespace DevExpress.Utils

    Public Enum FormatType
        DateTime
    End Enum

    Public Class FormatSettings
        Public Property FormatString As String
        Public Property FormatType As FormatType
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
    End Class

    ''' <summary>
    ''' Colours and font that a control takes where Options says so.
    ''' </summary>
    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions

        Friend Sub ApplyTo(ByVal target As Control)
            If Options.UseBackColor Then target.BackColor = BackColor
            If Options.UseForeColor Then target.ForeColor = ForeColor
            If Options.UseFont Then target.Font = Font
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class EditorProperties
        Implements ISupportInitialize

        Protected ReadOnly Owner As Control

        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        ''' <summary>
        ''' BorderStyle, ButtonsStyle, Buttons and LookAndFeel are only stored here and never drawn,
        ''' so the control keeps its Windows Forms look. DevExpress editors change their border,
        ''' buttons and skin by these settings.
        ''' </summary>
        Public Property BorderStyle As Controls.BorderStyles
        Public Property ButtonsStyle As Controls.BorderStyles
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.LookAndFeelSettings

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextEditProperties
        Inherits EditorProperties

        Public Sub New(ByVal owner As TextBox)
            MyBase.New(owner)
        End Sub

        Public Property PasswordChar As Char
            Get
                Return CType(Owner, TextBox).PasswordChar
            End Get
            Set(ByVal value As Char)
                CType(Owner, TextBox).PasswordChar = value
            End Set
        End Property
    End Class

    Public Class ComboBoxEditProperties
        Inherits EditorProperties

        Public Sub New(ByVal owner As ComboBox)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return CType(Owner, ComboBox).Items
            End Get
        End Property

        Public Property Enabled As Boolean
            Get
                Return Owner.Enabled
            End Get
            Set(ByVal value As Boolean)
                Owner.Enabled = value
            End Set
        End Property
    End Class

    Public Class RadioGroupProperties
        Inherits EditorProperties

        Public Sub New(ByVal owner As RadioGroup)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Items As New List(Of Controls.RadioGroupItem)
        Public ReadOnly Property EditFormat As New DevExpress.Utils.FormatSettings

        Public Overrides Sub EndInit()
            CType(Owner, RadioGroup).Build()
        End Sub
    End Class

    ''' <summary>
    ''' A text box whose EditValue is its text, so that it can be bound to a text column.
    ''' </summary>
    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As TextEditProperties

        Public Sub New()
            Properties = New TextEditProperties(Me)
        End Sub

        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToString(value)
            End Set
        End Property
    End Class

    Public Class MemoExEdit
        Inherits TextEdit
    End Class

    ''' <summary>
    ''' A date editor: EditValue takes a Date or the text of one and shows it as a short date; typed
    ''' text that reads as a date is shown the same way once the editor is left.
    ''' </summary>
    Public Class DateEdit
        Inherits TextEdit

        ''' <summary>
        ''' EditValue gives back the text as a String, and an empty editor gives an empty string. A
        ''' DevExpress DateEdit gives a DateTime, so code reading EditValue here gets text it must
        ''' parse itself.
        ''' </summary>
        Public Overrides Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Dim day As Date
                If Date.TryParse(Convert.ToString(value), day) Then
                    Text = day.ToShortDateString()
                Else
                    Text = Convert.ToString(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            EditValue = Text
            MyBase.OnValidated(e)
        End Sub
    End Class

    ''' <summary>
    ''' An editable drop-down list whose EditValue is its text.
    ''' </summary>
    Public Class ComboBoxEdit
        Inherits ComboBox

        Public ReadOnly Property Properties As ComboBoxEditProperties

        Public Sub New()
            Properties = New ComboBoxEditProperties(Me)
        End Sub

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToString(value)
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Property ButtonStyle As Controls.BorderStyles
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject

        ''' <summary>
        ''' The caption keeps its own colour, not that of the panel around it, and the button grows
        ''' where its caption needs more room than it was given: Mono leaves out a caption that does
        ''' not fit.
        ''' </summary>
        Public Sub New()
            ForeColor = SystemColors.ControlText
            AutoSize = True
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' The appearance is applied once, when the control is created, so later changes to
            ' Appearance have no effect here. A DevExpress button repaints with such changes.
            Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property BorderStyle As Controls.BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel

        Public Shadows Property BorderStyle As Controls.BorderStyles
    End Class

    ''' <summary>
    ''' Two panels with a splitter between them: side by side when Horizontal, else Panel1 above
    ''' Panel2. SplitterPosition is Panel1's width or height.
    ''' </summary>
    Public Class SplitContainerControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Private ReadOnly splitter As New Splitter
        Private isHorizontal As Boolean = True
        Private position As Integer = 100

        Public Sub New()
            Panel2.Dock = DockStyle.Fill
            Controls.AddRange(New Control() {Panel2, splitter, Panel1})
            Arrange()
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return isHorizontal
            End Get
            Set(ByVal value As Boolean)
                isHorizontal = value
                Arrange()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return If(isHorizontal, Panel1.Width, Panel1.Height)
            End Get
            Set(ByVal value As Integer)
                position = value
                Arrange()
            End Set
        End Property

        Private Sub Arrange()
            Panel1.Dock = If(isHorizontal, DockStyle.Left, DockStyle.Top)
            splitter.Dock = Panel1.Dock
            If isHorizontal Then Panel1.Width = position Else Panel1.Height = position
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Appearance.ApplyTo(Me)
        End Sub
    End Class

    ''' <summary>
    ''' One radio button for each of Properties.Items, side by side. It starts on the item whose
    ''' value equals EditValue.
    ''' </summary>
    Public Class RadioGroup
        Inherits Panel

        Public Event SelectedIndexChanged As EventHandler
        Public ReadOnly Property Properties As RadioGroupProperties
        ''' <summary>
        ''' Setting EditValue after Build does not check another button in this stub. In DevExpress,
        ''' the radio group selects the item whose value matches the new EditValue.
        ''' </summary>
        Public Property EditValue As Object

        Public Sub New()
            Properties = New RadioGroupProperties(Me)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To Controls.Count - 1
                    If CType(Controls(i), RadioButton).Checked Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                CType(Controls(value), RadioButton).Checked = True
            End Set
        End Property

        Friend Sub Build()
            Controls.Clear()
            Dim count As Integer = Properties.Items.Count
            For i As Integer = 0 To count - 1
                Dim button As New RadioButton
                button.Text = Properties.Items(i).Description
                ' Buttons share out the width the group has when Build runs and keep those bounds
                ' if the group is later resized, whereas DevExpress lays the items out again. For
                ' example, three items in a group 300 wide start at 0, 100 and 200, each 100 wide.
                button.Bounds = New Rectangle(i * Width \ count, 0, Width \ count, Height)
                button.Checked = Object.Equals(Properties.Items(i).Value, EditValue) AndAlso SelectedIndex < 0
                AddHandler button.CheckedChanged, AddressOf ButtonCheckedChanged
                Controls.Add(button)
            Next
        End Sub

        Private Sub ButtonCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not CType(sender, RadioButton).Checked Then Exit Sub
            EditValue = Properties.Items(SelectedIndex).Value
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
