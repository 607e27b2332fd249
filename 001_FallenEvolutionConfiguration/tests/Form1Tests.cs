/*
 * Drives the main window through its named controls and checks them against the setup.ini that
 * SetupIni writes for each test. Open shows the form and asserts that no message box came up.
 * Close and other calls that may raise a box go through Dialogs.Answer, which clicks the named
 * button and returns the captions it saw. IniHandler.ReadIni then reads back what a save wrote.
 */
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using Fallen_Evolution_Configuration.Properties;
using Xunit;

namespace Fallen_Evolution_Configuration.Tests
{
    public class Form1Tests : SetupIni
    {
        static Form1 Open()
        {
            Form1 form = new Form1();
            // Show raises the form's load, so an empty caption list means the prepared file raised
            // no message box.
            Assert.Empty(Dialogs.Answer(form.Show));
            return form;
        }

        static T Get<T>(Form form, string name) where T : Control
        {
            // Find searches nested containers too, and Single fails the test if the name is absent
            // or repeated.
            return (T)form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Open_fills_every_tab_from_setup_ini()
        {
            using (Form1 form = Open())
            {
                // Expected values trace to Lines: Host and Port directly, Fullscreen=off as the
                // window choice, Language=2 as index 2, and the absent Music key as unchecked.
                Assert.Equal("play.example", Get<ComboBox>(form, "cmbIP").Text);
                Assert.Equal(9000, Get<NumericUpDown>(form, "numPort").Value);
                Assert.True(Get<RadioButton>(form, "radWindow").Checked);
                Assert.Equal("Enabled", Get<CheckBox>(form, "chkPageFlipping").Text);
                Assert.False(Get<CheckBox>(form, "chkMusic").Checked);
                Assert.Equal(2, Get<ComboBox>(form, "cmbLanguage").SelectedIndex);
                Assert.True(Get<RadioButton>(form, "radHeavyFilter").Checked);
                // The tooltip component is a private field, so reflection reads it by the name
                // tTip.
                ToolTip tips = (ToolTip)typeof(Form1).GetField("tTip", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(form);
                Assert.Equal("Port of server to connect to.", tips.GetToolTip(Get<Label>(form, "lblPort")));
                Assert.Empty(Dialogs.Answer(form.Close));
            }
        }

        [Fact]
        public void Open_without_setup_ini_warns_and_exits()
        {
            // With the file deleted, the real entry point runs on its own thread. The test expects
            // exactly one box, captioned Missing Config and answered OK, and the program to end
            // within 30 seconds.
            System.IO.File.Delete(IniPath);
            Thread program = new Thread(() => typeof(Form1).Assembly.EntryPoint.Invoke(null, null));
            Assert.Equal(new[] { "Missing Config" }, Dialogs.Answer(() =>
            {
                program.Start();
                Assert.True(program.Join(30000));
            }, "OK"));
        }

        [Fact]
        public void Save_All_Settings_writes_the_controls_back_unless_the_host_is_empty()
        {
            using (Form1 form = Open())
            {
                // With the host emptied, the file must still read as Lines, so the Sound change
                // must not be written.
                Get<ComboBox>(form, "cmbIP").Text = "";
                Get<CheckBox>(form, "chkSound").Checked = true;
                Get<Button>(form, "btnSave").PerformClick();
                Assert.Equal(Lines.Replace("\n", System.Environment.NewLine), System.IO.File.ReadAllText(IniPath));

                Get<ComboBox>(form, "cmbIP").Text = "other.example";
                Get<NumericUpDown>(form, "numPort").Value = 8100;
                Get<RadioButton>(form, "radStandardFilter").Checked = true;
                Get<ComboBox>(form, "cmbKeyboard").SelectedIndex = 3;
                Get<Button>(form, "btnSave").PerformClick();
                // LogFile is absent from Lines but is expected as CHATLOG.TXT, and the unrelated
                // OTHER section must stay as it was.
                Assert.Equal("other.example", IniHandler.ReadIni("CONNECTION", "Host"));
                Assert.Equal("8100", IniHandler.ReadIni("CONNECTION", "Port"));
                Assert.Equal("off", IniHandler.ReadIni("CONFIGURATION", "Fullscreen"));
                Assert.Equal("on", IniHandler.ReadIni("SETTINGS", "Sound"));
                Assert.Equal("3", IniHandler.ReadIni("LANGUAGE", "Keyboard"));
                Assert.Equal("off", IniHandler.ReadIni("CHAT", "FilterAll"));
                Assert.Equal("CHATLOG.TXT", IniHandler.ReadIni("CHAT", "LogFile"));
                Assert.Equal("this", IniHandler.ReadIni("OTHER", "Keep"));
                Assert.Empty(Dialogs.Answer(form.Close));
            }
        }

        [Fact]
        public void Added_host_comes_back_once_on_the_next_start()
        {
            // With no stored list, the form starts from its own host list.
            Settings.Default.cmbIP = null;
            using (Form1 form = Open())
            {
                ComboBox hosts = Get<ComboBox>(form, "cmbIP");
                hosts.Text = "new.example";
                Get<Button>(form, "btnAdd").PerformClick();
                hosts.Text = "test.mmo-host.example";
                Get<Button>(form, "btnRemove").PerformClick();
                Assert.Equal("", hosts.Text);
                Assert.Equal(new[] { "game.mmo-host.example", "new.example" }, hosts.Items.Cast<string>());
                // No is given to the Save prompt. The reopened list then shows the removed host
                // back and the added one once, after it.
                Assert.Equal(new[] { "Save" }, Dialogs.Answer(form.Close, "No"));
            }
            using (Form1 form = Open())
            {
                Assert.Equal(new[] { "game.mmo-host.example", "test.mmo-host.example", "new.example" },
                    Get<ComboBox>(form, "cmbIP").Items.Cast<string>());
                Assert.Empty(Dialogs.Answer(form.Close));
            }
        }

        [Fact]
        public void An_edit_makes_closing_ask_and_Cancel_keeps_the_form_open()
        {
            using (Form1 form = Open())
            {
                CheckBox log = Get<CheckBox>(form, "chkLog");
                // Checking chkLog relabels it and enables txtLog, and Cancel on the Save prompt
                // keeps the form open.
                log.Checked = true;
                Assert.Equal("Enabled", log.Text);
                Assert.True(Get<TextBox>(form, "txtLog").Enabled);
                Assert.Equal(new[] { "Save" }, Dialogs.Answer(form.Close, "Cancel"));
                Assert.True(form.Visible);

                Get<TextBox>(form, "txtLog").Text = "mine.txt";
                // Yes saves the edits, then the form closes and is disposed.
                Assert.Equal(new[] { "Save" }, Dialogs.Answer(form.Close, "Yes"));
                Assert.True(form.IsDisposed);
                Assert.Equal("on", IniHandler.ReadIni("CHAT", "LogChat"));
                Assert.Equal("mine.txt", IniHandler.ReadIni("CHAT", "LogFile"));
            }
        }
    }
}
