Imports System.Reflection
Imports Xunit

Public Class JobTests
    <Fact>
    Public Sub SettingsIsOneSharedSynchronizedObjectThatSavesAndReloads()
        Dim fromOtherThread As Object = Nothing
        ' Reading My.Settings on a second thread and joining before the assert lets Assert.Same
        ' check that both threads get the same instance.
        Dim other As New Threading.Thread(Sub() fromOtherThread = My.Settings)
        other.Start()
        other.Join()
        Assert.Same(My.Settings, fromOtherThread)
        Assert.True(My.Settings.IsSynchronized)
        My.Settings.Save()
        My.Settings.Reload()
    End Sub

    <Fact>
    Public Sub EveryImageIsABitmapAlsoWithCultureSet()
        ' The resource properties are static and non-public, so both binding flags are needed;
        ' keeping only Bitmap-typed properties leaves out others such as Culture.
        Dim images = GetType(My.Resources.Resources).GetProperties(BindingFlags.Static Or BindingFlags.NonPublic).
            Where(Function(p) p.PropertyType Is GetType(Drawing.Bitmap)).ToList()
        Assert.Equal(13, images.Count)
        Try
            ' Nothing means lookups use the thread's UI culture; fr-FR checks that each image
            ' still resolves with an explicit culture set.
            For Each culture In {Nothing, New Globalization.CultureInfo("fr-FR")}
                My.Resources.Culture = culture
                For Each image In images
                    Assert.IsType(Of Drawing.Bitmap)(image.GetValue(Nothing))
                Next
            Next
        Finally
            ' Culture is shared static state, so it is reset even when an assert fails, keeping
            ' fr-FR out of other tests.
            My.Resources.Culture = Nothing
        End Try
    End Sub
End Class
