' Stand-in for the DevExpress XtraEditors, LookAndFeel and Utils types (not served by any registry here):
' Windows Forms controls and plain properties, with only the members that RibbonForm1 uses.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Combo
    End Enum

    Public Class EditorButton
        Public ReadOnly Kind As ButtonPredefines

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As Controls.BorderStyles
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemButtonEdit
    End Class

    ''' <summary>Items is the drop-down list of the ComboBoxEdit that owns these properties.</summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Private ReadOnly owner As ComboBox

        Public Sub New()
        End Sub

        Friend Sub New(ByVal owner As ComboBox)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return owner.Items
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>An editable drop-down.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Public ReadOnly Property Properties As Repository.RepositoryItemComboBox

        Public Sub New()
            Properties = New Repository.RepositoryItemComboBox(Me)
        End Sub

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Shadows Property BorderStyle As Controls.BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
