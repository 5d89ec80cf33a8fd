' Stand-in for the larger program's base screen forms, shown inside a workspace.
Imports System.Drawing

Namespace TALMEBEX.Infrastructure.Layout

    ''' <summary>A screen: its HeaderText is shown as the title across its top.</summary>
    Public Class BaseClass_Form
        Inherits Form
        Private ReadOnly lblHeader As New Label With {.Dock = DockStyle.Top, .Height = 20, .Font = New Font("Tahoma", 10.0!, FontStyle.Bold)}
        Protected lblModifiedDate As New Label
        Protected lblModifiedUser As New Label
        Protected txtFocus As New TextBox With {.Location = New Point(-100, -100)}

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            Controls.AddRange(New Windows.Forms.Control() {lblHeader, lblModifiedDate, lblModifiedUser, txtFocus})
        End Sub

        Public Property HeaderText As String
            Get
                Return lblHeader.Text
            End Get
            Set(value As String)
                lblHeader.Text = value
            End Set
        End Property
    End Class

    Public Class BaseClass_Simple_Popup
        Inherits Form
        Protected lblModifiedDate As New Label
        Protected lblModifiedUser As New Label

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            Controls.AddRange(New Windows.Forms.Control() {lblModifiedDate, lblModifiedUser})
        End Sub
    End Class

End Namespace
