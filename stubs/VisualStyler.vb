' Stand-in for SkinSoft.VisualStyler, a skinning renderer that is not rebuilt here. It only lets
' InitializeComponent run: it applies no skin and checks no licence.
Namespace SkinSoft.VisualStyler

    Public Class VisualStyler
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property HostForm As Form
        Public Property License As Licensing.VisualStylerLicense

        Public Sub LoadVisualStyle(source As Object, styleName As String)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace SkinSoft.VisualStyler.Licensing

    ''' <summary>The licence type that the designer reads from resources; none is made.</summary>
    Public Class VisualStylerLicense
    End Class
End Namespace
