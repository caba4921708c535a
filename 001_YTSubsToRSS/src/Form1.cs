/*
 * Turns a subscriptions CSV into an OPML list of RSS feeds. Clicking Go asks for an input file and
 * parses it with LoadAndParse into SubClass records. It then asks for an output path and hands the
 * records and the input file's last write time to SaveAsXML. Each step logs progress to ResultUI,
 * and LoadAndParse also logs every line it cannot use. Any exception ends the run and is shown in
 * a message box and in the log.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml;

namespace YTSubsToRSS
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// One parsed subscription; all three fields start as "?" and the parser replaces them for
        /// every record it keeps.
        /// </summary>
        private class SubClass
        {
            public string Web;
            public string Feed;
            public string Name;

            public SubClass()
            {
                this.Web  = "?";
                this.Feed = "?";
                this.Name = "?";
            }
        }

        private OpenFileDialog InputFileDialog;
        private SaveFileDialog OutFileDialog;

        public Form1()
        {
            this.Load += new System.EventHandler(this.Form1_Load);
            InitializeComponent();
        }

        private void Form1_Load(object sender, System.EventArgs e)
        {
            // Freezing the initial size as the minimum keeps the anchored text box from being
            // squeezed below its designed layout.
            this.MinimumSize = this.Size;
            this.Icon = hIcons.GetApplicationIcon(this.Icon);

            hFileSystem.SetStartMenuLinkLazyCat(true, true);

            this.ResultUI.Text = BuildTimeStampModule.BuildInfo;
        }

        private void GoUI_Click(object sender, System.EventArgs e)
        {
            this.ResultUI.Clear();

            try
            {
                // Both dialogs are created on first use and kept in fields, so later clicks reuse
                // them and their properties carry over.
                if (InputFileDialog == null)
                {
                    InputFileDialog = new OpenFileDialog { Multiselect = false, DefaultExt = ".CSV" };
                }

                // Cancelling either dialog skips the remaining steps, yet "Finished." is still
                // logged.
                if (InputFileDialog.ShowDialog() == DialogResult.OK)
                {
                    this.ResultUI.AppendText("Input: ");
                    this.ResultUI.AppendText(InputFileDialog.FileName);
                    this.ResultUI.AppendText("\r\n");

                    List<SubClass> Subs = LoadAndParse(InputFileDialog.FileName);

                    if (OutFileDialog == null)
                    {
                        OutFileDialog = new SaveFileDialog
                        {
                            DefaultExt   = ".OPML",
                            AddExtension = true,
                        };
                    }
                    // N0 groups thousands in the current culture, so 1234 subscriptions show as
                    // 1,234 under en-US settings.
                    OutFileDialog.Title = "Saving " + Subs.Count.ToString("N0") + " subscriptions as RSS feeds.";
                           
                    if (OutFileDialog.ShowDialog() == DialogResult.OK)
                    {
                        this.ResultUI.AppendText("Output: ");
                        this.ResultUI.AppendText(OutFileDialog.FileName);
                        this.ResultUI.AppendText("\r\n");
                        this.ResultUI.AppendText("Saving " + Subs.Count.ToString("N0") + " subscriptions as RSS feeds.");
                        this.ResultUI.AppendText("\r\n");

                        // The input file's last write time, not the current time, stamps the OPML
                        // title.
                        SaveAsXML(OutFileDialog.FileName, Subs, new FileInfo(InputFileDialog.FileName).LastWriteTime);
                    }
                }

                this.ResultUI.AppendText("Finished.");
                this.ResultUI.AppendText("\r\n");
            }
            catch (Exception ex)
            {
                // Errors from opening, parsing or writing all land here, so a failure in one step
                // stops the rest.
                Microsoft.VisualBasic.Interaction.MsgBox(ex.Message);
                this.ResultUI.AppendText(ex.Message);
                this.ResultUI.AppendText("\r\n");
            }
        }

        private List<SubClass> LoadAndParse(string PathName)
        {
            List<SubClass> Subs = new List<SubClass>();

            // A byte order mark in the file chooses its encoding; without one the reader decodes
            // UTF-8.
            using (StreamReader reader = new StreamReader(PathName, true))
            {
                int Row = 0;
                while (reader.EndOfStream == false)
                {
                    string Line = reader.ReadLine();
                    // Row counts physical lines from 1, header included, so logged numbers match a
                    // text editor's.
                    Row++;
                    // Splitting on commas outside double quotes keeps a quoted name containing a
                    // comma whole, without its quotes and with doubled quotes made single; empty
                    // fields vanish, shifting later columns left.
                    string[] Values = Regex.Matches(Line, "\"((?:[^\"]|\"\")*)\"|[^,]+").Cast<Match>()
                        .Select(M => M.Groups[1].Success ? M.Groups[1].Value.Replace("\"\"", "\"") : M.Value).ToArray();
                    if (Values.Length > 2)
                    { 
                        if (Values[1].StartsWith("http://", StringComparison.InvariantCultureIgnoreCase) ||
                            Values[1].StartsWith("https://", StringComparison.InvariantCultureIgnoreCase))
                        { 
                            SubClass Sub = new SubClass
                            {
                                Feed = "https://www.youtube.com/feeds/videos.xml?channel_id=" + Values[0],
                                Web  = Values[1],
                                Name = Values[2].Trim(),
                            };
                            Subs.Add(Sub);
                            // continue bypasses the skip message below, which otherwise reports
                            // each rejected line with its row number.
                            continue;
                        }
                    }

                    this.ResultUI.AppendText("Skipping line ");
                    this.ResultUI.AppendText(Row.ToString("N0"));
                    this.ResultUI.AppendText(": ");
                    this.ResultUI.AppendText(Line);
                    this.ResultUI.AppendText("\r\n");
                }
            }

            return Subs;
        }
        
        private void SaveAsXML(string PathName, List<SubClass> Subs, DateTime CreationTime)
        {
            // FileMode.Create empties any existing file at this path before writing.
            using (FileStream filestream = new FileStream(PathName, FileMode.Create, FileAccess.ReadWrite))
            {
                XmlWriterSettings writersettings = new XmlWriterSettings { Encoding = Encoding.UTF8, Indent = true };

                // No end calls follow the loop; disposing the writer closes the still-open body
                // and opml elements.
                using (XmlWriter writer = XmlWriter.Create(filestream, writersettings))
                {
                    writer.WriteStartDocument();
                    writer.WriteStartElement("opml");
                    writer.WriteAttributeString("version", "1.0");
                
                    writer.WriteStartElement("head");
                    writer.WriteStartElement("title");
                    // ToString without a format follows the current culture, so the title text
                    // varies with machine settings.
                    writer.WriteValue("Youtube feeds - " + CreationTime.ToString());
                    writer.WriteEndElement();
                    writer.WriteEndElement();

                    writer.WriteStartElement("body");
                    foreach (SubClass Sub in Subs)
                    {
                        writer.WriteStartElement("outline");
                        writer.WriteAttributeString("type",    "rss");
                        // The channel name fills both text and title; the writer escapes
                        // characters such as quotes and ampersands in attribute values.
                        writer.WriteAttributeString("text",    Sub.Name);
                        writer.WriteAttributeString("title",   Sub.Name);
                        writer.WriteAttributeString("xmlUrl",  Sub.Feed);
                        writer.WriteAttributeString("htmlUrl", Sub.Web);
                        writer.WriteEndElement();
                    }
                }
            }
        }

        private void HelpUI_Click(object sender, System.EventArgs e)
        {
            // Help overwrites the log with instructions, so any earlier output in the box is lost.
            this.ResultUI.Text = "Goto https://takeout.google.com/\r\nClick 'Deselect all'.\r\nSelect 'YouTube and YouTube Music'.\r\nCheck under Formats that Subscriptions are in CSV.\r\nUnder Types select just Subscriptions.\r\nContinue, and select how you want to receive the takeout.\r\n(You can opt to takeout more, but just subscriptions takes a minute, and that is all that is needed here.)\r\n\r\nIn the received archive file (ZIP likely) extract subcriptions.csv and open/convert/save with Go.\r\n\r\nImport OPML in your feed reader.\r\n\r\nI am using Thunderbird ( https://www.thunderbird.net ) so:\r\nOptional: Create new feed folder: On the welcome screen, click Feeds and give it a title.\r\nRight click the folder title and Subscribe.\r\nClick Import and select the new OPML file.\r\nFeeds from the file are added. If a feed already exist, it is not changed or duplicated.";
        }
    }
}
