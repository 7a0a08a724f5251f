''' <summary>
''' Fills the form with a Tab's TabControl1, docked to its whole client area, and builds the Tab
''' with the form's components container so that the form's disposal reaches it.
''' </summary>
Class Form1
    Inherits System.Windows.Forms.Form

    'The Tab goes with the form's components.
    Private components As New System.ComponentModel.Container()

    Public Sub New()
        MyBase.New()

        Dim Tab As New Tab(components)
        Tab.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Tab.TabControl1)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its resources if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
