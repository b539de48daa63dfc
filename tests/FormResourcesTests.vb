Imports System.Windows.Forms

Public Class FormResourcesTests
    ' Every dialog reads its texts, layout, icons and image lists from its .resx in InitializeComponent:
    ' each form of the program must construct. HydraMain needs the whole start; frmBrowser a live page.
    <Fact>
    Public Sub EveryFormLoadsItsResources()
        Dim failed As New List(Of String)
        For Each t In GetType(Hydra.Globales).Assembly.GetTypes()
            If Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
            If t.Name = "HydraMain" OrElse t.Name = "frmBrowser" Then Continue For
            Try
                CType(Activator.CreateInstance(t), Form).Dispose()
            Catch ex As Exception
                failed.Add(t.Name & ": " & If(ex.InnerException, ex).ToString())
            End Try
        Next
        Assert.True(failed.Count = 0, String.Join(Environment.NewLine, failed))
    End Sub
End Class
