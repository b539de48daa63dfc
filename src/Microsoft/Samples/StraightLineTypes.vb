' Names four straight-line orientations, a property of which is edited through the UITypeEditor
' named below.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

Namespace Microsoft.Samples

    <Editor("Microsoft.Samples.StraightLineTypeEditor", GetType(UITypeEditor))> _
    Public Enum StraightLineTypes
        Horizontal
        Vertical
        DiagonalDescending
        DiagonalAscending
    End Enum

End Namespace
