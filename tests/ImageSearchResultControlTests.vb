Imports System.IO
Imports SiteJuicerNET.BackEnd.Exceptions

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ImageSearchResultControlTests

    ''' <summary>
    ''' Sorting makes the assertions independent of the order in which the crawl found the images.
    ''' </summary>
    Private Shared Function Sorted(values As String()) As String()
        Return values.OrderBy(Function(value) value).ToArray()
    End Function

    <Fact>
    Public Sub SearchFindsTheImagesOfBothPagesAndDropsTheBrokenOne()
        Using site As New TestSite()
            Dim control As ImageSearchResultControl = site.Search(0, False).ImageSearchResultControl
            ' index.html and page2.html give a.png, c.jpg and b.gif; missing.gif fails to load and
            ' is dropped, and d.png on localhost is outside host depth 0.
            Assert.Equal(3, control.ImageCount)
            Assert.Equal({".gif", ".jpg", ".png"}, Sorted(control.Extensions))
            Assert.Equal({"127.0.0.1"}, control.Hosts)
        End Using
    End Sub

    <Fact>
    Public Sub HostDepthAdmitsTheSecondHostAndSingleDocumentModeStaysOnTheStartPage()
        Using site As New TestSite()
            ' Depth 1 admits d.png from localhost; single document mode skips page2.html, so b.gif
            ' and with it .gif are gone.
            Assert.Equal({"127.0.0.1", "localhost"}, Sorted(site.Search(1, False).ImageSearchResultControl.Hosts))
            Assert.Equal({".jpg", ".png"}, Sorted(site.Search(0, True).ImageSearchResultControl.Extensions))
        End Using
    End Sub

    <Fact>
    Public Sub UnreachableStartAddressThrowsStartUriWebException()
        Dim site As New TestSite()
        ' Nothing listens on the port once the site is disposed, and SearchUrl rethrows the
        ' exception the crawl finished with.
        site.Dispose()
        Assert.Throws(Of StartUriWebException)(Sub() site.Search(0, False))
    End Sub

    <Fact>
    Public Sub CleanUpDimensionsRemovesTheSmallerOrTheGreaterImages()
        Using site As New TestSite()
            Dim control As ImageSearchResultControl = site.Search(0, False).ImageSearchResultControl
            ' An image goes when either side is under 100: a.png (40×30) goes, while b.gif
            ' (200×150) and c.jpg (120×300) stay.
            control.CleanUpDimensions(100, 100, DimensionMatchOperator.SmallerThan)
            Assert.Equal({".gif", ".jpg"}, Sorted(control.Extensions))
            control.RestoreResults()
            ' Now either side over 100 removes an image: b.gif (200) and c.jpg (120 and 300) go,
            ' and only a.png stays.
            control.CleanUpDimensions(100, 100, DimensionMatchOperator.GreaterThan)
            Assert.Equal({".png"}, control.Extensions)
        End Using
    End Sub

    <Fact>
    Public Sub CleanUpExtensionsRemovesTheCheckedOrTheOthers()
        Using site As New TestSite()
            Dim control As ImageSearchResultControl = site.Search(0, False).ImageSearchResultControl
            control.CleanUpExtensions({".png"}, MatchOperator.Equal)
            Assert.Equal({".gif", ".jpg"}, Sorted(control.Extensions))
            ' NotEqual removes every item whose extension is not .gif, so c.jpg goes and b.gif
            ' stays.
            control.CleanUpExtensions({".gif"}, MatchOperator.NotEqual)
            Assert.Equal({".gif"}, control.Extensions)
        End Using
    End Sub

    <Fact>
    Public Sub CleanUpHostsRemovesTheCheckedOrTheOthers()
        Using site As New TestSite()
            Dim control As ImageSearchResultControl = site.Search(1, False).ImageSearchResultControl
            control.CleanUpHosts({"localhost"}, MatchOperator.NotEqual)
            Assert.Equal({"localhost"}, control.Hosts)
            control.CleanUpHosts({"localhost"}, MatchOperator.Equal)
            Assert.Equal(0, control.ImageCount)
        End Using
    End Sub

    <Fact>
    Public Sub RestoreResultsBringsBackWhatEveryCleanUpRemoved()
        Using site As New TestSite()
            Dim control As ImageSearchResultControl = site.Search(0, False).ImageSearchResultControl
            control.CleanUpExtensions({".png"}, MatchOperator.Equal)
            ' b.gif (200 wide) and c.jpg (300 high) exceed 150, so this second clean-up empties
            ' the results.
            control.CleanUpDimensions(150, 150, DimensionMatchOperator.GreaterThan)
            Assert.Equal(0, control.ImageCount)
            Assert.True(control.IsRestorable)
            control.RestoreResults()
            ' The removed items build up over both clean-ups, so one restore brings back all
            ' three.
            Assert.Equal(3, control.ImageCount)
            Assert.False(control.IsRestorable)
        End Using
    End Sub

    <Fact>
    Public Sub SaveToWritesEachLoadedImageByBaseFilenameOrByHost()
        Using site As New TestSite()
            Dim control As ImageSearchResultControl = site.Search(1, False).ImageSearchResultControl
            Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
            Directory.CreateDirectory(folder)
            control.SaveTo(folder, "image_")
            control.SaveTo(folder, Nothing)
            ' The running number counts across hosts, so the expected names fix the result order
            ' as a.png, c.jpg, d.png, b.gif; the two saves use different names, so no file exists
            ' yet and no overwrite prompt appears.
            Assert.Equal({"127.0.0.1_1.png", "127.0.0.1_2.jpg", "127.0.0.1_4.gif", "image_1.png", "image_2.jpg", "image_3.png", "image_4.gif", "localhost_3.png"},
                         Sorted(Directory.GetFiles(folder).Select(AddressOf Path.GetFileName).ToArray()))
            Using saved As Image = Image.FromFile(Path.Combine(folder, "image_4.gif"))
                ' image_4.gif must be the 200×150 b.gif written from the loaded image.
                Assert.Equal(New Size(200, 150), saved.Size)
            End Using
            Directory.Delete(folder, True)
        End Using
    End Sub
End Class
