Imports System.Threading
Imports SiteJuicerNET.BackEnd

Public Class HttpWebCrawlerTests

    <Fact>
    Public Sub ACrawlStoppedWithoutTheFinishEventDoesNotGoOnBesideTheNextOne()
        Using site As New TestSite()
            Dim crawler As New HttpWebCrawler()
            Dim crawled As New List(Of String)
            Dim crawling As New ManualResetEvent(False)
            Dim finished As New ManualResetEvent(False)
            AddHandler crawler.CrawlUri, Sub(targetUri As HttpWebCrawlerUri)
                                             ' The handler runs on the crawler's thread while the
                                             ' test thread reads the list, so both sides lock it.
                                             SyncLock crawled
                                                 crawled.Add(targetUri.AbsolutePath)
                                             End SyncLock
                                             crawling.Set()
                                         End Sub
            AddHandler crawler.Finish, Sub(ex As Exception) finished.Set()

            ' /slow.html answers after one second and links old.html, so the first crawl is still
            ' busy fetching it when it is stopped.
            crawler.StartCrawler(New HttpWebCrawlerUri("http://127.0.0.1:" & site.Port & "/slow.html", UriKind.Absolute))
            crawling.WaitOne()
            ' False stops the crawl without raising Finish, so the Finish that is awaited comes
            ' from the second crawl.
            crawler.StopCrawler(False)
            crawler.StartCrawler(New HttpWebCrawlerUri(site.StartUrl, UriKind.Absolute))
            Assert.True(finished.WaitOne(10000))
            ' Time for a worker that was not stopped to fetch old.html.
            Thread.Sleep(1500)
            SyncLock crawled
                ' old.html is linked only from slow.html, so seeing it means the stopped crawl
                ' went on; page2.html shows that the second crawl ran.
                Assert.DoesNotContain("/old.html", crawled)
                Assert.Contains("/dir/page2.html", crawled)
            End SyncLock
        End Using
    End Sub
End Class
