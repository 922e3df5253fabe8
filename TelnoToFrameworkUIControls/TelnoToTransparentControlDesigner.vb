' Designer for TelnoToTransparentControl that removes seven properties, such as BackColor and
' TabIndex, from the Properties window listing before the base filtering runs.
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Public Class TelnoToTransparentControlDesigner
    Inherits ControlDesigner

    Protected Overrides Sub PostFilterProperties(pProperties As System.Collections.IDictionary)
        pProperties.Remove("BackColor")
        pProperties.Remove("BackgroundImage")
        pProperties.Remove("BackgroundImageLayout")
        pProperties.Remove("RightToLeft")
        pProperties.Remove("TabStop")
        pProperties.Remove("TabIndex")
        pProperties.Remove("AutoSize")
        MyBase.PostFilterProperties(pProperties)
    End Sub
End Class
