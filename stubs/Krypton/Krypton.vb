' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no registry serves:
' plain Windows Forms controls with only the members that the designers call. Palettes are not drawn.
Imports System.ComponentModel

Public Enum PaletteMode
    ProfessionalOffice2003
End Enum

Public Enum PaletteModeManager
    Office2007Blue
End Enum

Public Class KryptonForm
    Inherits Form
    Public Property PaletteMode As PaletteMode
End Class

Public Class KryptonButton
    Inherits Button
    Public Property PaletteMode As PaletteMode
    Public ReadOnly Property Values As ButtonValues

    Public Sub New()
        Values = New ButtonValues(Me)
    End Sub
End Class

''' <summary>The button's values: Text is the text that the button shows.</summary>
Public Class ButtonValues
    Private ReadOnly button As Button

    Friend Sub New(ByVal button As Button)
        Me.button = button
    End Sub

    Public Property Text As String
        Get
            Return button.Text
        End Get
        Set(ByVal value As String)
            button.Text = value
        End Set
    End Property
End Class

Public Class KryptonPanel
    Inherits Panel
    Implements ISupportInitialize
    Public Property PaletteMode As PaletteMode

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Class KryptonTextBox
    Inherits TextBox
End Class

Public Class KryptonManager
    Inherits Component
    Public Property GlobalPaletteMode As PaletteModeManager

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub
End Class
