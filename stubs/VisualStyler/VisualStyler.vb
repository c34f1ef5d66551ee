' Stand-in for the commercial SkinSoft VisualStyler skinning component, which no package registry
' serves. It holds only what the program's form designers call and applies no skin, so every form
' keeps its own Windows Forms look.

Namespace Licensing
    ''' <summary>The component's licence object; the forms read it from their resources.</summary>
    Public Class VisualStylerLicense
    End Class
End Namespace

''' <summary>Made with the form's container, like the real component; the style is not applied.</summary>
Public Class VisualStyler
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        container.Add(Me)
    End Sub

    Public Property License As Licensing.VisualStylerLicense

    Public Sub LoadVisualStyle(ByVal styleAssembly As System.Reflection.Assembly, ByVal styleName As String)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
