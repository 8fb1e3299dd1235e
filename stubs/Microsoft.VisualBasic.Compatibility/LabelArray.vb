' Stand-in for LabelArray from the VB6 compatibility library (Microsoft.VisualBasic.Compatibility),
' which is not to be had here. It holds only what SystemInfoForm's designer calls: a component
' made in the form's container that takes BeginInit/EndInit; it keeps no labels.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class LabelArray
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
