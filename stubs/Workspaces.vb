' Stand-in for the composite UI block's Windows Forms workspaces, where views are shown.
Namespace Microsoft.Practices.CompositeUI.WinForms

    Public Interface IWorkspace
        Sub Show(smartPart As Object, info As WindowSmartPartInfo)
        ''' <summary>Closes the view if this workspace shows it.</summary>
        Sub Close(smartPart As Object)
    End Interface

    Public Class WindowSmartPartInfo
        Public Property Title As String
    End Class

    ''' <summary>Shows a view filling its area, in front of the views shown before.</summary>
    Public Class DeckWorkspace
        Inherits Panel
        Implements IWorkspace

        Public Overloads Sub Show(smartPart As Object, info As WindowSmartPartInfo) Implements IWorkspace.Show
            Dim view = CType(smartPart, Control)
            view.Dock = DockStyle.Fill
            Controls.Add(view)
            view.BringToFront()
            view.Show()
        End Sub

        Public Sub Close(smartPart As Object) Implements IWorkspace.Close
            Controls.Remove(CType(smartPart, Control))
        End Sub
    End Class

    ''' <summary>Shows each view in a dialog of its own, titled from the info, and returns when
    ''' the dialog closes.</summary>
    Public Class WindowWorkspace
        Implements IWorkspace
        Private ReadOnly _owner As Form
        Private ReadOnly _windows As New Dictionary(Of Control, Form)

        Public Sub New(owner As Form)
            _owner = owner
        End Sub

        Public Sub Show(smartPart As Object, info As WindowSmartPartInfo) Implements IWorkspace.Show
            Dim view = CType(smartPart, Control)
            Dim window As New Form With {.Text = info.Title, .ClientSize = view.Size, .FormBorderStyle = FormBorderStyle.FixedDialog,
                .MaximizeBox = False, .MinimizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterParent}
            view.Dock = DockStyle.Fill
            window.Controls.Add(view)
            view.Show()
            _windows(view) = window
            AddHandler window.FormClosed, Sub() _windows.Remove(view)
            ' Mono disables every other form while a dialog runs, the hosted view too.
            AddHandler window.Shown, Sub() view.Enabled = True
            window.ShowDialog(_owner)
            window.Dispose()
        End Sub

        Public Sub Close(smartPart As Object) Implements IWorkspace.Close
            Dim view = CType(smartPart, Control)
            If _windows.ContainsKey(view) Then _windows(view).Close()
        End Sub
    End Class

End Namespace
