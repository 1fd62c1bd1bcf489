/*
 * Calls Panel_Init twice on a tab control hosted in a shown form, then checks that two Home pages
 * exist, each holding exactly one multiline text box named tbNews, sized like the tab and anchored
 * on all four edges.
 */
using System.Windows.Forms;
using News;
using Xunit;

public class NewsPanelBuilderTests
{
    [Fact]
    public void EachPanelInitAddsAnotherHomePageWithAFullSizeNewsBox()
    {
        var frm = new Form();
        var tab = new TabControl { Width = 300, Height = 200 };
        frm.Controls.Add(tab);
        frm.Show();
        var builder = new NewsPanelBuilder();
        builder.Panel_Init(ref tab);
        builder.Panel_Init(ref tab);

        Assert.Equal(2, tab.TabPages.Count);
        foreach (TabPage page in tab.TabPages)
        {
            Assert.Equal("Home", page.Name);
            var tbNews = Assert.IsType<TextBox>(Assert.Single(page.Controls));
            Assert.Equal("tbNews", tbNews.Name);
            Assert.True(tbNews.Multiline);
            // Equal sizes are expected because Panel_Init copies the tab's width and height into
            // the box when it creates it.
            Assert.Equal(tab.Size, tbNews.Size);
            Assert.Equal(AnchorStyles.Left | AnchorStyles.Right | AnchorStyles.Top | AnchorStyles.Bottom, tbNews.Anchor);
        }
        frm.Dispose();
    }
}
