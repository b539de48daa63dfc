' Names four quarter-circle curve orientations for a property that is edited at design time.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

Namespace Microsoft.Samples

    ''' <summary>
    ''' The editor is named by a string, not by a compile-time type reference.
    ''' </summary>
    <Editor("Microsoft.Samples.CurvedLineTypeEditor", GetType(UITypeEditor))> _
    Public Enum CurvedLineTypes
        LowerLeftQuarterCirle
        LowerRightQuarterCircle
        UpperLeftQuarterCirle
        UpperRightQuarterCirle
    End Enum

End Namespace
