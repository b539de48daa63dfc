''' <summary>
''' The strip shown at the top of a tab when something on the page was held back (a blocked
''' pop-up): an icon and a line of text; a click anywhere on it raises Click.
''' </summary>
Public Class InfoBar
    Inherits System.Windows.Forms.UserControl

    Private ReadOnly pic As New PictureBox
    Private ReadOnly lbl As New Label

    Public Sub New()
        pic.Dock = DockStyle.Left
        pic.Width = 22
        pic.SizeMode = PictureBoxSizeMode.CenterImage
        lbl.Dock = DockStyle.Fill
        lbl.TextAlign = ContentAlignment.MiddleLeft
        Controls.Add(lbl)
        Controls.Add(pic)
        BackColor = SystemColors.Info
        ForeColor = SystemColors.InfoText
        Height = 24
        Cursor = Cursors.Hand
        AddHandler pic.Click, AddressOf PartClick
        AddHandler lbl.Click, AddressOf PartClick
    End Sub

    Private Sub PartClick(ByVal sender As Object, ByVal e As EventArgs)
        OnClick(e)
    End Sub

    <System.ComponentModel.Browsable(True)> _
    Public Overrides Property Text() As String
        Get
            Return lbl.Text
        End Get
        Set(ByVal value As String)
            lbl.Text = value
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return pic.Image
        End Get
        Set(ByVal value As Image)
            pic.Image = value
        End Set
    End Property
End Class
