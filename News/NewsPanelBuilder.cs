/*
 * Adds a "Home" tab page to a given TabControl, holding a multiline "tbNews" text box sized to the
 * control and anchored on every side so it stretches as the page resizes.
 */
using System.Windows.Forms;

namespace News
{
    public class NewsPanelBuilder
    {
        public NewsPanelBuilder()
        {
        }

        public void Panel_Init(ref TabControl tab)
        {
            TabPage tabHome = new TabPage();
            tabHome.Text = "Home";
            tabHome.Name = "Home";
            TextBox tbNews = new TextBox();
            tbNews.Name = "tbNews";
            tbNews.Multiline = true;
            // The box takes the whole control's size, not the page's.
            tbNews.Height = tab.Height;
            tbNews.Width = tab.Width;
            tbNews.Anchor = AnchorStyles.Left | AnchorStyles.Right | AnchorStyles.Top | AnchorStyles.Bottom;
            tab.TabPages.Add(tabHome);
            tabHome.Controls.Add(tbNews);
        }
    }
}
