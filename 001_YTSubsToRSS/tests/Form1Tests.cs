/*
 * Tests Form1's load behaviour, its subscription parsing and OPML export, and its help button.
 * Each test shows a new form so its Load handling runs, then disposes it. Call reaches private
 * methods by reflection, so rows parsed by LoadAndParse pass straight into SaveAsXML. The saved
 * file is then read back with XPath.
 */
using System;
using System.Collections;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using System.Xml;
using Microsoft.VisualBasic.CompilerServices;
using Xunit;
using hWinFormSystem;

namespace YTSubsToRSS.Tests
{
    public class Form1Tests
    {
        private static Form1 Shown()
        {
            Form1 form = new Form1();
            form.Show();
            return form;
        }

        /// <summary>
        /// Finds a non-public instance method by name and invokes it. An unknown name makes
        /// GetMethod return null, so the call throws; exceptions thrown inside the method arrive
        /// wrapped in TargetInvocationException.
        /// </summary>
        private static object Call(Form1 form, string name, params object[] args)
        {
            return typeof(Form1).GetMethod(name, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(form, args);
        }

        [Fact]
        public void LoadShowsBuildInfoAndSetsStartMenuLink()
        {
            object shell = Microsoft.VisualBasic.Interaction.CreateObject("WScript.Shell");
            string lazyCat = Path.Combine((string)NewLateBinding.LateGet(shell, null, "SpecialFolders", new object[] { "Programs" }, null, null, null), "LazyCat");
            // A link counts only if a .lnk file in the LazyCat folder has the executable path as
            // its whole text.
            Func<bool> linked = () => Directory.Exists(lazyCat) && Directory.GetFiles(lazyCat, "*.lnk").Any(f => File.ReadAllText(f) == Application.ExecutablePath);
            hFileSystem.SetStartMenuLinkLazyCat(false, false);
            Assert.False(linked());

            using (Form1 form = Shown())
            {
                Assert.Equal("Release build: 2026-09-08", form.ResultUI.Text);
                Assert.Equal(form.Size, form.MinimumSize);
            }
            // This runs after the form is disposed, so showing the form must have left the link in
            // place.
            Assert.True(linked());
        }

        [Fact]
        public void GoParsesGoodRowsReportsOthersAndSavesOPML()
        {
            string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
            Directory.CreateDirectory(dir);
            string csv = Path.Combine(dir, "subscriptions.csv");
            string opml = Path.Combine(dir, "feeds.opml");
            File.WriteAllText(csv, "Channel Id,Channel Url,Channel Title\r\n\r\nUCa,http://www.youtube.com/channel/UCa, Alpha \r\nshort,line\r\nx,UCs,https://www.youtube.com/channel/UCs,Shifted\r\nUCb,https://www.youtube.com/channel/UCb,Beta\r\n");
            DateTime written = new DateTime(2026, 1, 2, 3, 4, 5);

            using (Form1 form = Shown())
            {
                form.ResultUI.Clear();
                IList subs = (IList)Call(form, "LoadAndParse", csv);
                Assert.Equal(2, subs.Count);
                // Skipped lines are numbered from 1, and each report ends with a line break, which
                // leaves the final empty entry.
                Assert.Equal(new[] { "Skipping line 1: Channel Id,Channel Url,Channel Title", "Skipping line 2: ", "Skipping line 4: short,line", "Skipping line 5: x,UCs,https://www.youtube.com/channel/UCs,Shifted", "" }, form.ResultUI.Lines);
                Call(form, "SaveAsXML", opml, subs, written);
            }

            XmlDocument doc = new XmlDocument();
            doc.Load(opml);
            // The expected title uses DateTime.ToString, so it follows the current culture.
            Assert.Equal("Youtube feeds - " + written.ToString(), doc.SelectSingleNode("/opml/head/title").InnerText);
            XmlNodeList outlines = doc.SelectNodes("/opml/body/outline");
            Assert.Equal(2, outlines.Count);
            string[][] expected =
            {
                new[] { "Alpha", "https://www.youtube.com/feeds/videos.xml?channel_id=UCa", "http://www.youtube.com/channel/UCa" },
                new[] { "Beta", "https://www.youtube.com/feeds/videos.xml?channel_id=UCb", "https://www.youtube.com/channel/UCb" },
            };
            for (int i = 0; i < 2; i++)
            {
                XmlAttributeCollection a = outlines[i].Attributes;
                // The feed URL is built from the channel id, while htmlUrl keeps the URL from the
                // CSV, http scheme included for Alpha.
                Assert.Equal(new[] { "rss", expected[i][0], expected[i][0], expected[i][1], expected[i][2] },
                             new[] { a["type"].Value, a["text"].Value, a["title"].Value, a["xmlUrl"].Value, a["htmlUrl"].Value });
            }
        }

        [Fact]
        public void HelpShowsInstructions()
        {
            using (Form1 form = Shown())
            {
                form.HelpUI.PerformClick();
                Assert.StartsWith("Goto https://takeout.google.com/", form.ResultUI.Text);
                Assert.Contains("Import OPML in your feed reader.", form.ResultUI.Text);
            }
        }
    }
}
