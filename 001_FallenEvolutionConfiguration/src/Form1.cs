/*
 * Lets the user edit the game's setup.ini through a tabbed form, and keeps a user-edited list of
 * server hosts in application settings. The constructor merges the saved host list into the combo
 * box. Form1_Load then reads every INI key into the controls through Load_Ini and attaches
 * tooltips. Every change handler sets the shared NeedSave flag, which Load_Ini and Save_Ini clear
 * when they finish. Save_Ini writes each control back through IniHandler, using Save_Check for
 * on/off keys. The closing handler offers to save while NeedSave is set, then stores the host
 * list.
 */
using System;
using System.Windows.Forms;
using System.IO;
using System.Collections;
using Fallen_Evolution_Configuration.Properties;

namespace Fallen_Evolution_Configuration
{
    public partial class Form1 : Form
    {
        public Form1()
        {
            InitializeComponent();
            // The saved host list is merged only when the setting holds an ArrayList; otherwise
            // the combo keeps just the entries added by InitializeComponent. The Contains check
            // stops a saved host that matches one of those entries from being listed twice.
            if (Settings.Default.cmbIP is ArrayList)
            {
                foreach (string str in Settings.Default.cmbIP)
                {
                    if (!(cmbIP.Items.Contains(str)))
                        cmbIP.Items.Add(str);
                }
            }
        }

        /// <summary>
        /// Dirty flag shared by all change handlers, Load_Ini, Save_Ini and the closing prompt;
        /// true means the controls differ from what was last loaded or saved.
        /// </summary>
        bool NeedSave;

        private void Form1_Load(object sender, EventArgs e)
        {
            // The INI path is relative to the executable's folder, so Load_Ini and the tooltips
            // run only when config/setup.ini exists there; otherwise the user is told and the
            // application exits.
            if (File.Exists(Application.StartupPath + "/config/setup.ini"))
            {
                Load_Ini();
                Load_tTips();
            }              
            else
            {
                MessageBox.Show("Could not find config file! Make sure this application is in the same directory as fallen evalution.exe!", "Missing Config", MessageBoxButtons.OK, MessageBoxIcon.Error);
                Application.Exit();
            }
                
        }
        /// <summary>
        /// Yes saves and closes, No closes without saving, and Cancel keeps the form open. The host
        /// list is written to settings on every pass through here, including a cancelled close.
        /// </summary>
        private void Form1_FormClosing(object sender, FormClosingEventArgs e)
        {
            if(NeedSave)
            {
                DialogResult msgResult = MessageBox.Show("Would you like to save your settings before exiting?", "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question);
                if (msgResult == System.Windows.Forms.DialogResult.Yes)
                    Save_Ini();
                else if (msgResult == System.Windows.Forms.DialogResult.Cancel)
                {
                    e.Cancel = true;
                }
            }
            Settings.Default.cmbIP = new ArrayList(cmbIP.Items);
            Settings.Default.Save();
        }


        /// <summary>
        /// Setting controls here fires their change handlers, which set NeedSave and relabel
        /// checkboxes, so the flag is cleared at the end to make a freshly loaded form count as
        /// unchanged.
        /// </summary>
        void Load_Ini()
        {
            // Connection
            cmbIP.Text = IniHandler.ReadIni("CONNECTION", "Host");
            // Convert.ToInt32 throws FormatException on non-numeric text. Assigning a number
            // outside numPort's range (0 to 49151) throws ArgumentOutOfRangeException.
            numPort.Value = Convert.ToInt32(IniHandler.ReadIni("CONNECTION", "Port"));
            // Graphics
            if (IniHandler.ReadIni("CONFIGURATION","Fullscreen") == "off")
            {
                // Any Fullscreen value other than exactly "off" selects fullscreen.
                radWindow.Checked = true;
                radFullscreen.Checked = false;
            }
            else
            {
                radFullscreen.Checked = true;
                radWindow.Checked = false;
            }
            // Checkboxes start unchecked from the designer, so only an exact "on" turns one on;
            // "off", other text or a different case leaves it off. Checking a box fires its
            // handler, which changes its label to "Enabled".
            if (IniHandler.ReadIni("CONFIGURATION", "Pageflipping") == "on")
                chkPageFlipping.Checked = true;
            if (IniHandler.ReadIni("SETTINGS", "ShowBaloons") == "on")
                chkChatBalloons.Checked = true;
            if (IniHandler.ReadIni("SETTINGS", "ShowShadows") == "on")
                chkShadows.Checked = true;
            // Sound
            if (IniHandler.ReadIni("SETTINGS", "Music") == "on")
                chkMusic.Checked = true;
            if (IniHandler.ReadIni("SETTINGS", "Sound") == "on")
                chkSound.Checked = true;
            // Language
            cmbLanguage.SelectedIndex = Convert.ToInt32(IniHandler.ReadIni("LANGUAGE", "Language"));
            // The stored numbers are item positions: language 0 to 3 is English, Dutch, Swedish,
            // Portuguese, and keyboard 0 to 3 is English, Dutch, Swedish, Azerty. A number outside
            // -1 to 3 throws ArgumentOutOfRangeException.
            cmbKeyboard.SelectedIndex = Convert.ToInt32(IniHandler.ReadIni("LANGUAGE", "Keyboard"));
            // Social
            if (IniHandler.ReadIni("CHAT", "Filter") == "on" && IniHandler.ReadIni("CHAT", "FilterAll") == "off")
                radStandardFilter.Checked = true;
            else if (IniHandler.ReadIni("CHAT", "FilterAll") == "on")
                radHeavyFilter.Checked = true;
            else
                radNoFilter.Checked = true;
            // The filter pair decodes as: Filter=on with FilterAll=off gives Standard;
            // FilterAll=on gives Heavy whatever Filter says; every other combination, such as
            // off/off, gives None.
            if (IniHandler.ReadIni("CHAT", "HearWhisper") == "on")
                chkWhispers.Checked = true;
            if (IniHandler.ReadIni("CHAT", "Interaction") == "on")
                chkInteraction.Checked = true;
            if (IniHandler.ReadIni("CHAT", "LogChat") == "on")
                chkLog.Checked = true;
            // txtLog stays disabled until chkLog is checked, so the loaded name is editable only
            // when logging is on.
            txtLog.Text = IniHandler.ReadIni("CHAT", "LogFile");
            // Advanced
            if (IniHandler.ReadIni("CONFIGURATION", "Sizeable") == "on")
                chkSizeable.Checked = true;
            if (IniHandler.ReadIni("CONFIGURATION", "StayOnTop") == "on")
                chkOnTop.Checked = true;
            if (IniHandler.ReadIni("CONFIGURATION", "StaticSprites") == "on")
                chkStaticSprites.Checked = true;
            if (IniHandler.ReadIni("CONFIGURATION", "StaticTiles") == "on")
                chkStaticTiles.Checked = true;
            if (IniHandler.ReadIni("CONFIGURATION", "StaticObjects") == "on")
                chkStaticObjects.Checked = true;
            if (IniHandler.ReadIni("CONFIGURATION", "BlockTransfer") == "on")
                chkBlockTransfer.Checked = true;
            if (IniHandler.ReadIni("CUSTOM", "Skipintro") == "on")
                chkSkipIntro.Checked = true;
            if (IniHandler.ReadIni("CUSTOM", "Skipsoftpad") == "on")
                chkSkipSoftpad.Checked = true;
            NeedSave = false;
        }
        /// <summary>
        /// Tooltips are attached to the labels, not the input controls, so hovering the caption
        /// text shows the help.
        /// </summary>
        void Load_tTips()
        {
            // Connection
            tTip.SetToolTip(lblIP, "Address of server to connect to.");
            tTip.SetToolTip(lblPort, "Port of server to connect to.");
            // Graphics
            tTip.SetToolTip(lblScreen, "Makes the game client load in fullscreened or windowed mode.");
            tTip.SetToolTip(lblPageFlipping, "Disabling this could increase framerate although might be unstable.");
            tTip.SetToolTip(lblShadows, "Turns in game shadows on or off.");
            tTip.SetToolTip(lblChatBalloons, "Toggles whether or not you see chat bubbles.");
            // Sound
            tTip.SetToolTip(lblMusic, "Turns music on or off in the game.");
            tTip.SetToolTip(lblSound, "Turns sounds on or off in the game.");
            // Language
            tTip.SetToolTip(lblLanguage, "Sets the language the game displays its text in.");
            tTip.SetToolTip(lblKeyboard, "Sets the keyboard layout based on the language specified.");
            // Social
            tTip.SetToolTip(lblLangFilter, "This will filter out inappropriate words if enabled and will filter more strictly if set to heavy.");
            tTip.SetToolTip(lblWhispers, "Toggles whether or not you recieve pm's from players in game.");
            tTip.SetToolTip(lblInteraction, "Toggles whether or not you recieve interactions from players such as trades or party invites.");
            tTip.SetToolTip(lblLogChat, "Logs your in game chat to a text file if enabled.");
            tTip.SetToolTip(lblLogFile, "Name of log file to be saved");
            tTip.SetToolTip(lblSizeable, "Specifies if you can resize the game window when having screen mode in windowed mode.");
            tTip.SetToolTip(lblOnTop, "Makes windowed client stay on top of all other windows.");
            tTip.SetToolTip(lblStaticSprites, "In the case of having little memory (32mb or less) this can be turned off to reduce memory.");
            tTip.SetToolTip(lblStaticObjects, "In the case of having little memory (32mb or less) this can be turned off to reduce memory.");
            tTip.SetToolTip(lblStaticTiles, "In the case of having little memory (32mb or less) this can be turned off to reduce memory.");
            tTip.SetToolTip(lblBlockTransfer, "Only to be enabled if seeing weird graphics.");
            tTip.SetToolTip(lblSkipIntro, "Disables intro to start the game faster.");
            tTip.SetToolTip(lblSkipSoftpad, "Disables anti-keylog softpad login system. This could make you more vulnerable to keyloggers. But on the other hand it does allow you to log in much faster.");

        }
        /// <summary>
        /// Each key is written back in the same section and name Load_Ini reads, so a save followed
        /// by a reload restores the same control states.
        /// </summary>
        void Save_Ini()
        {
            // Connection
            IniHandler.WriteIni("CONNECTION", "Host", cmbIP.Text);
            // The decimal port is written as plain digits, e.g. 8078 becomes "8078", which
            // Load_Ini parses back with Convert.ToInt32.
            IniHandler.WriteIni("CONNECTION", "Port", Convert.ToString(numPort.Value));
            // Graphics
            if (radWindow.Checked)
                IniHandler.WriteIni("CONFIGURATION", "Fullscreen", "off");
            else
                IniHandler.WriteIni("CONFIGURATION", "Fullscreen", "on");
            Save_Check(chkPageFlipping.Checked, "CONFIGURATION","Pageflipping");
            Save_Check(chkChatBalloons.Checked, "SETTINGS","ShowBaloons");
            Save_Check(chkShadows.Checked, "SETTINGS","ShowShadows");
            // Sound
            Save_Check(chkMusic.Checked, "SETTINGS","Music");
            Save_Check(chkSound.Checked,"SETTINGS","Sound");
            // Language
            IniHandler.WriteIni("LANGUAGE", "Language", Convert.ToString(cmbLanguage.SelectedIndex));
            // SelectedIndex is written as is, so "-1" is saved when nothing is selected.
            IniHandler.WriteIni("LANGUAGE","Keyboard",Convert.ToString(cmbKeyboard.SelectedIndex));
           // Social
            if(radStandardFilter.Checked)
            {
                IniHandler.WriteIni("CHAT","Filter","on");
                IniHandler.WriteIni("CHAT", "FilterAll", "off");
            }
            else if (radHeavyFilter.Checked)
            {
                IniHandler.WriteIni("CHAT", "Filter", "on");
                IniHandler.WriteIni("CHAT", "FilterAll", "on");
            }
             else if (radNoFilter.Checked)
            {
                IniHandler.WriteIni("CHAT", "Filter", "off");
                IniHandler.WriteIni("CHAT", "FilterAll", "off");
            }
            Save_Check(chkWhispers.Checked, "CHAT","HearWhisper");
            Save_Check(chkInteraction.Checked, "CHAT","Interaction");
            Save_Check(chkLog.Checked,"CHAT","LogChat");
            // An empty log file name is saved as CHATLOG.TXT rather than as an empty value.
            if (txtLog.Text != "")
                IniHandler.WriteIni("CHAT","LogFile",txtLog.Text);
            else
                IniHandler.WriteIni("CHAT","LogFile","CHATLOG.TXT");
            // Advanced
            Save_Check(chkSizeable.Checked,"CONFIGURATION","Sizeable");
            Save_Check(chkOnTop.Checked,"CONFIGURATION","StayOnTop");
            Save_Check(chkStaticSprites.Checked,"CONFIGURATION","StaticSprites");
            Save_Check(chkStaticTiles.Checked,"CONFIGURATION","StaticTiles");
            Save_Check(chkStaticObjects.Checked,"CONFIGURATION","StaticObjects");
            Save_Check(chkBlockTransfer.Checked,"CONFIGURATION","BlockTransfer");
            Save_Check(chkSkipIntro.Checked,"CUSTOM","Skipintro");
            Save_Check(chkSkipSoftpad.Checked,"CUSTOM","Skipsoftpad");
            if (NeedSave)
                NeedSave = false;
        }
        /// <summary>
        /// Maps a checkbox state to the "on"/"off" strings that Load_Ini compares against, e.g.
        /// false becomes "off".
        /// </summary>
        void Save_Check(Boolean state,String section,String name)
        {
            if (state)
                IniHandler.WriteIni(section,name,"on");
            else
                IniHandler.WriteIni(section, name, "off");
        }
        #region General
        private void btnAdd_Click(object sender, EventArgs e)
        {
            // Items.Contains compares strings exactly, so a host differing only in letter case is
            // added as a separate entry. The list is stored in settings only when the form closes.
            if(!cmbIP.Items.Contains(cmbIP.Text))
                cmbIP.Items.Add(cmbIP.Text);
        }
        private void btnRemove_Click(object sender, EventArgs e)
        {
            if(cmbIP.Items.Contains(cmbIP.Text))
            {
                // Clearing the text fires cmbIP_TextChanged and so sets NeedSave; removing the
                // entry itself does not.
                cmbIP.Items.Remove(cmbIP.Text);
                cmbIP.Text = "";
            }
        }
        private void btnSave_Click(object sender, EventArgs e)
        {
            // With an empty host box the save button does nothing, and NeedSave stays set.
            if (cmbIP.Text != "")
                Save_Ini();
        }
        #endregion
        #region Connection
        private void cmbIP_TextChanged(object sender, EventArgs e)
        {
            // Choosing a host from the drop-down also changes Text, so picking a list entry marks
            // the form as changed here.
            if (!(NeedSave))
                NeedSave = true;
        }
        private void numPort_ValueChanged(object sender, EventArgs e)
        {
            if (!(NeedSave))
                NeedSave = true;
        }
        #endregion
        #region Graphics
        /// <summary>
        /// Checking one screen-mode button unchecks the other, so both handlers fire for one click;
        /// each only sets the flag.
        /// </summary>
        private void radFullscreen_CheckedChanged(object sender, EventArgs e)
        {
            if (!(NeedSave))
                NeedSave = true;
        }
        private void radWindow_CheckedChanged(object sender, EventArgs e)
        {
            if (!(NeedSave))
                NeedSave = true;
        }
        #endregion
        #region Language
        private void cmbLanguage_SelectedIndexChanged(object sender, EventArgs e)
        {
           if ( !(NeedSave))
               NeedSave = true;
        }
        private void cmbKeyboard_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (!(NeedSave))
                NeedSave = true;
        }
        #endregion
        #region Socialize
        /// <summary>
        /// The three filter buttons share one container, so a single selection change fires two of
        /// these handlers.
        /// </summary>
        private void radStandardFilter_CheckedChanged(object sender, EventArgs e)
        {
            if (!(NeedSave))
                NeedSave = true;
        }
        private void radHeavyFilter_CheckedChanged(object sender, EventArgs e)
        {
            if (!(NeedSave))
                NeedSave = true;
        }
        private void radNoFilter_CheckedChanged(object sender, EventArgs e)
        {
            if (!(NeedSave))
                NeedSave = true;
        }
        #endregion
        #region CheckBoxesText
        /// <summary>
        /// Shared by all checkbox handlers: marks the form changed and returns the label for the
        /// box's new state. Any state other than Unchecked returns "Enabled".
        /// </summary>
        private String chkState(CheckBox chkBox)
        {
            if (!(NeedSave))
                NeedSave = true;
            if (chkBox.CheckState == CheckState.Unchecked)
                return "Disabled";
            else
                return "Enabled";
        }
        private void chkPageFlipping_CheckedChanged(object sender, EventArgs e)
        {
            chkPageFlipping.Text = chkState(chkPageFlipping);
        }
        private void chkShadows_CheckedChanged(object sender, EventArgs e)
        {
            chkShadows.Text = chkState(chkShadows);
        }
        private void chkChatBalloons_CheckedChanged(object sender, EventArgs e)
        {
            chkChatBalloons.Text = chkState(chkChatBalloons);
        }
        private void chkMusic_CheckedChanged(object sender, EventArgs e)
        {
            chkMusic.Text = chkState(chkMusic);
        }
        private void chkSound_CheckedChanged(object sender, EventArgs e)
        {
            chkSound.Text = chkState(chkSound);
        }
        private void chkWhispers_CheckedChanged(object sender, EventArgs e)
        {
            chkWhispers.Text = chkState(chkWhispers);
        }
        private void chkInteraction_CheckedChanged(object sender, EventArgs e)
        {
            chkInteraction.Text = chkState(chkInteraction);
        }
        private void chkLog_CheckedChanged(object sender, EventArgs e)
        {
            chkLog.Text = chkState(chkLog);
            // Keeps the log file name box editable only while chat logging is on; Save_Ini still
            // writes its text when logging is off.
            if (chkLog.Checked)
                txtLog.Enabled = true;
            else
                txtLog.Enabled = false;
        }
        private void chkSizeable_CheckedChanged(object sender, EventArgs e)
        {
            chkSizeable.Text = chkState(chkSizeable);
        }
        private void chkOnTop_CheckedChanged(object sender, EventArgs e)
        {
            chkOnTop.Text = chkState(chkOnTop);
        }
        private void chkStaticSprites_CheckedChanged(object sender, EventArgs e)
        {
            chkStaticSprites.Text = chkState(chkStaticSprites);
        }
        private void chkStaticTiles_CheckedChanged(object sender, EventArgs e)
        {
            chkStaticTiles.Text = chkState(chkStaticTiles);
        }
        private void chkStaticObjects_CheckedChanged(object sender, EventArgs e)
        {
            chkStaticObjects.Text = chkState(chkStaticObjects);
        }
        private void chkBlockTransfer_CheckedChanged(object sender, EventArgs e)
        {
            chkBlockTransfer.Text = chkState(chkBlockTransfer);
        }
        private void chkSkipIntro_CheckedChanged(object sender, EventArgs e)
        {
            chkSkipIntro.Text = chkState(chkSkipIntro);
        }
        private void chkSkipSoftpad_CheckedChanged(object sender, EventArgs e)
        {
            chkSkipSoftpad.Text = chkState(chkSkipSoftpad);
        }
        #endregion


        /// <summary>
        /// Left empty because selection changes reach NeedSave through cmbIP_TextChanged.
        /// </summary>
        private void cmbIP_SelectedIndexChanged(object sender, EventArgs e)
        {

        }

        private void label1_Click(object sender, EventArgs e)
        {

        }

        private void label1_Click_1(object sender, EventArgs e)
        {

        }

        /// <summary>
        /// Wired to the tooltip's Popup event; leaves every popup as shown.
        /// </summary>
        private void tTip_Popup(object sender, PopupEventArgs e)
        {

        }
    }
}
