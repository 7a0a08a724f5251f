Imports System.ComponentModel
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Tests check that a Tab builds its two pages in order with or without a container, that three
''' image resources load under the starting culture and under fr-FR, and that running the
''' application shows those pages and raises a settings save.
''' </summary>
Public Class TorbeVioTests

    <Fact>
    Public Sub TabBuildsTwoPagesAndJoinsItsContainer()
        Using components As New Container()
            Dim InContainer As New Tab(components)
            ' Passing Nothing covers building a Tab with no container, which then has no Site.
            Dim Alone As New Tab(Nothing)

            Assert.Same(InContainer, components.Components(0))
            Assert.Null(Alone.Site)
            For Each Built In {InContainer, Alone}
                Assert.Equal({Built.TabPage1, Built.TabPage2}, Built.TabControl1.TabPages.Cast(Of TabPage))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ImagesLoadAlsoUnderACultureWithoutResourcesOfItsOwn()
        Dim Before = My.Resources.Culture
        Try
            ' The starting culture is checked first, then fr-FR.
            For Each Culture In {Before, New Globalization.CultureInfo("fr-FR")}
                My.Resources.Culture = Culture
                Assert.IsType(Of Drawing.Bitmap)(My.Resources._false)
                Assert.IsType(Of Drawing.Bitmap)(My.Resources.Metro_Background_White)
                Assert.IsType(Of Drawing.Bitmap)(My.Resources.yellow_circle_icone_7011_128)
            Next
        Finally
            ' Resources.Culture is shared state, so it is restored even when an assert fails.
            My.Resources.Culture = Before
        End Try
    End Sub

    <Fact>
    Public Sub StartShowsTheTabPagesAndSavesSettingsOnExit()
        Dim Saved As Boolean
        AddHandler My.Settings.SettingsSaving, Sub() Saved = True
        Dim Pages As String() = Nothing
        Dim CloseOnceShown As EventHandler =
            Sub()
                ' Idle fires repeatedly; the Pages check makes this run once, and the count check
                ' waits until the main form is open.
                If Pages Is Nothing AndAlso My.Application.OpenForms.Count > 0 Then
                    Dim Main = My.Application.OpenForms(0)
                    Dim Tabs = CType(Main.Controls("TabControl1"), TabControl)
                    Pages = Tabs.TabPages.Cast(Of TabPage).Select(Function(Page) Page.Name).ToArray()
                    ' Closing the main form lets Run return so the asserts below can execute.
                    Main.Close()
                End If
            End Sub
        AddHandler Application.Idle, CloseOnceShown
        Try
            My.Application.Run(New String() {})
        Finally
            RemoveHandler Application.Idle, CloseOnceShown
        End Try

        Assert.Equal({"TabPage1", "TabPage2"}, Pages)
        Assert.True(Saved)
    End Sub

End Class
