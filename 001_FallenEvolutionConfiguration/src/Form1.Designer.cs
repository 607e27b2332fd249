namespace Fallen_Evolution_Configuration
{
    partial class Form1
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.tabControl1 = new System.Windows.Forms.TabControl();
            this.tabPage1 = new System.Windows.Forms.TabPage();
            this.btnRemove = new System.Windows.Forms.Button();
            this.btnAdd = new System.Windows.Forms.Button();
            this.numPort = new System.Windows.Forms.NumericUpDown();
            this.lblPort = new System.Windows.Forms.Label();
            this.cmbIP = new System.Windows.Forms.ComboBox();
            this.lblIP = new System.Windows.Forms.Label();
            this.tabPage2 = new System.Windows.Forms.TabPage();
            this.chkChatBalloons = new System.Windows.Forms.CheckBox();
            this.chkShadows = new System.Windows.Forms.CheckBox();
            this.chkPageFlipping = new System.Windows.Forms.CheckBox();
            this.lblChatBalloons = new System.Windows.Forms.Label();
            this.lblShadows = new System.Windows.Forms.Label();
            this.lblPageFlipping = new System.Windows.Forms.Label();
            this.radWindow = new System.Windows.Forms.RadioButton();
            this.radFullscreen = new System.Windows.Forms.RadioButton();
            this.lblScreen = new System.Windows.Forms.Label();
            this.tabPage3 = new System.Windows.Forms.TabPage();
            this.chkSound = new System.Windows.Forms.CheckBox();
            this.lblSound = new System.Windows.Forms.Label();
            this.chkMusic = new System.Windows.Forms.CheckBox();
            this.lblMusic = new System.Windows.Forms.Label();
            this.tabPage4 = new System.Windows.Forms.TabPage();
            this.cmbKeyboard = new System.Windows.Forms.ComboBox();
            this.lblKeyboard = new System.Windows.Forms.Label();
            this.cmbLanguage = new System.Windows.Forms.ComboBox();
            this.lblLanguage = new System.Windows.Forms.Label();
            this.tabPage5 = new System.Windows.Forms.TabPage();
            this.txtLog = new System.Windows.Forms.TextBox();
            this.lblLogFile = new System.Windows.Forms.Label();
            this.chkLog = new System.Windows.Forms.CheckBox();
            this.chkInteraction = new System.Windows.Forms.CheckBox();
            this.chkWhispers = new System.Windows.Forms.CheckBox();
            this.lblLogChat = new System.Windows.Forms.Label();
            this.lblInteraction = new System.Windows.Forms.Label();
            this.lblWhispers = new System.Windows.Forms.Label();
            this.radNoFilter = new System.Windows.Forms.RadioButton();
            this.radHeavyFilter = new System.Windows.Forms.RadioButton();
            this.radStandardFilter = new System.Windows.Forms.RadioButton();
            this.lblLangFilter = new System.Windows.Forms.Label();
            this.tabPage6 = new System.Windows.Forms.TabPage();
            this.chkStaticObjects = new System.Windows.Forms.CheckBox();
            this.lblStaticObjects = new System.Windows.Forms.Label();
            this.chkSkipSoftpad = new System.Windows.Forms.CheckBox();
            this.lblSkipSoftpad = new System.Windows.Forms.Label();
            this.chkSkipIntro = new System.Windows.Forms.CheckBox();
            this.lblSkipIntro = new System.Windows.Forms.Label();
            this.chkBlockTransfer = new System.Windows.Forms.CheckBox();
            this.lblBlockTransfer = new System.Windows.Forms.Label();
            this.chkStaticTiles = new System.Windows.Forms.CheckBox();
            this.lblStaticTiles = new System.Windows.Forms.Label();
            this.chkStaticSprites = new System.Windows.Forms.CheckBox();
            this.lblStaticSprites = new System.Windows.Forms.Label();
            this.chkOnTop = new System.Windows.Forms.CheckBox();
            this.lblOnTop = new System.Windows.Forms.Label();
            this.chkSizeable = new System.Windows.Forms.CheckBox();
            this.lblSizeable = new System.Windows.Forms.Label();
            this.btnSave = new System.Windows.Forms.Button();
            this.tTip = new System.Windows.Forms.ToolTip(this.components);
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.label1 = new System.Windows.Forms.Label();
            this.tabControl1.SuspendLayout();
            this.tabPage1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numPort)).BeginInit();
            this.tabPage2.SuspendLayout();
            this.tabPage3.SuspendLayout();
            this.tabPage4.SuspendLayout();
            this.tabPage5.SuspendLayout();
            this.tabPage6.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            this.SuspendLayout();
            // 
            // tabControl1
            // 
            this.tabControl1.Controls.Add(this.tabPage1);
            this.tabControl1.Controls.Add(this.tabPage2);
            this.tabControl1.Controls.Add(this.tabPage3);
            this.tabControl1.Controls.Add(this.tabPage4);
            this.tabControl1.Controls.Add(this.tabPage5);
            this.tabControl1.Controls.Add(this.tabPage6);
            this.tabControl1.Location = new System.Drawing.Point(0, 63);
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            this.tabControl1.Size = new System.Drawing.Size(499, 220);
            this.tabControl1.TabIndex = 0;
            // 
            // tabPage1
            // 
            this.tabPage1.Controls.Add(this.btnRemove);
            this.tabPage1.Controls.Add(this.btnAdd);
            this.tabPage1.Controls.Add(this.numPort);
            this.tabPage1.Controls.Add(this.lblPort);
            this.tabPage1.Controls.Add(this.cmbIP);
            this.tabPage1.Controls.Add(this.lblIP);
            this.tabPage1.Location = new System.Drawing.Point(4, 22);
            this.tabPage1.Name = "tabPage1";
            this.tabPage1.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage1.Size = new System.Drawing.Size(491, 194);
            this.tabPage1.TabIndex = 0;
            this.tabPage1.Text = "Connection";
            this.tabPage1.UseVisualStyleBackColor = true;
            // 
            // btnRemove
            // 
            this.btnRemove.Location = new System.Drawing.Point(415, 22);
            this.btnRemove.Name = "btnRemove";
            this.btnRemove.Size = new System.Drawing.Size(69, 20);
            this.btnRemove.TabIndex = 5;
            this.btnRemove.Text = "&Remove";
            this.btnRemove.UseVisualStyleBackColor = true;
            this.btnRemove.Click += new System.EventHandler(this.btnRemove_Click);
            // 
            // btnAdd
            // 
            this.btnAdd.Location = new System.Drawing.Point(340, 22);
            this.btnAdd.Name = "btnAdd";
            this.btnAdd.Size = new System.Drawing.Size(69, 20);
            this.btnAdd.TabIndex = 4;
            this.btnAdd.Text = "&Add";
            this.btnAdd.UseVisualStyleBackColor = true;
            this.btnAdd.Click += new System.EventHandler(this.btnAdd_Click);
            // 
            // numPort
            // 
            this.numPort.Location = new System.Drawing.Point(124, 66);
            this.numPort.Maximum = new decimal(new int[] {
            49151,
            0,
            0,
            0});
            this.numPort.Name = "numPort";
            this.numPort.Size = new System.Drawing.Size(60, 20);
            this.numPort.TabIndex = 3;
            this.numPort.Value = new decimal(new int[] {
            8078,
            0,
            0,
            0});
            this.numPort.ValueChanged += new System.EventHandler(this.numPort_ValueChanged);
            // 
            // lblPort
            // 
            this.lblPort.AutoSize = true;
            this.lblPort.Location = new System.Drawing.Point(21, 68);
            this.lblPort.Name = "lblPort";
            this.lblPort.Size = new System.Drawing.Size(63, 13);
            this.lblPort.TabIndex = 2;
            this.lblPort.Text = "Server Port:";
            // 
            // cmbIP
            // 
            this.cmbIP.FormattingEnabled = true;
            this.cmbIP.Items.AddRange(new object[] {
            "game.mmo-host.example",
            "test.mmo-host.example"});
            this.cmbIP.Location = new System.Drawing.Point(124, 23);
            this.cmbIP.Name = "cmbIP";
            this.cmbIP.Size = new System.Drawing.Size(210, 21);
            this.cmbIP.TabIndex = 1;
            this.cmbIP.SelectedIndexChanged += new System.EventHandler(this.cmbIP_SelectedIndexChanged);
            this.cmbIP.TextChanged += new System.EventHandler(this.cmbIP_TextChanged);
            // 
            // lblIP
            // 
            this.lblIP.AutoSize = true;
            this.lblIP.Location = new System.Drawing.Point(21, 26);
            this.lblIP.Name = "lblIP";
            this.lblIP.Size = new System.Drawing.Size(87, 13);
            this.lblIP.TabIndex = 0;
            this.lblIP.Text = "Server Host / IP:";
            // 
            // tabPage2
            // 
            this.tabPage2.Controls.Add(this.chkChatBalloons);
            this.tabPage2.Controls.Add(this.chkShadows);
            this.tabPage2.Controls.Add(this.chkPageFlipping);
            this.tabPage2.Controls.Add(this.lblChatBalloons);
            this.tabPage2.Controls.Add(this.lblShadows);
            this.tabPage2.Controls.Add(this.lblPageFlipping);
            this.tabPage2.Controls.Add(this.radWindow);
            this.tabPage2.Controls.Add(this.radFullscreen);
            this.tabPage2.Controls.Add(this.lblScreen);
            this.tabPage2.Location = new System.Drawing.Point(4, 22);
            this.tabPage2.Name = "tabPage2";
            this.tabPage2.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage2.Size = new System.Drawing.Size(491, 194);
            this.tabPage2.TabIndex = 1;
            this.tabPage2.Text = "Graphics";
            this.tabPage2.UseVisualStyleBackColor = true;
            // 
            // chkChatBalloons
            // 
            this.chkChatBalloons.AutoSize = true;
            this.chkChatBalloons.Location = new System.Drawing.Point(116, 104);
            this.chkChatBalloons.Name = "chkChatBalloons";
            this.chkChatBalloons.Size = new System.Drawing.Size(67, 17);
            this.chkChatBalloons.TabIndex = 8;
            this.chkChatBalloons.Text = "Disabled";
            this.chkChatBalloons.UseVisualStyleBackColor = true;
            this.chkChatBalloons.CheckedChanged += new System.EventHandler(this.chkChatBalloons_CheckedChanged);
            // 
            // chkShadows
            // 
            this.chkShadows.AutoSize = true;
            this.chkShadows.Location = new System.Drawing.Point(116, 81);
            this.chkShadows.Name = "chkShadows";
            this.chkShadows.Size = new System.Drawing.Size(67, 17);
            this.chkShadows.TabIndex = 7;
            this.chkShadows.Text = "Disabled";
            this.chkShadows.UseVisualStyleBackColor = true;
            this.chkShadows.CheckedChanged += new System.EventHandler(this.chkShadows_CheckedChanged);
            // 
            // chkPageFlipping
            // 
            this.chkPageFlipping.AutoSize = true;
            this.chkPageFlipping.Location = new System.Drawing.Point(116, 59);
            this.chkPageFlipping.Name = "chkPageFlipping";
            this.chkPageFlipping.Size = new System.Drawing.Size(67, 17);
            this.chkPageFlipping.TabIndex = 6;
            this.chkPageFlipping.Text = "Disabled";
            this.chkPageFlipping.UseVisualStyleBackColor = true;
            this.chkPageFlipping.CheckedChanged += new System.EventHandler(this.chkPageFlipping_CheckedChanged);
            // 
            // lblChatBalloons
            // 
            this.lblChatBalloons.AutoSize = true;
            this.lblChatBalloons.Location = new System.Drawing.Point(7, 105);
            this.lblChatBalloons.Name = "lblChatBalloons";
            this.lblChatBalloons.Size = new System.Drawing.Size(103, 13);
            this.lblChatBalloons.TabIndex = 5;
            this.lblChatBalloons.Text = "Show chat balloons:";
            // 
            // lblShadows
            // 
            this.lblShadows.AutoSize = true;
            this.lblShadows.Location = new System.Drawing.Point(28, 82);
            this.lblShadows.Name = "lblShadows";
            this.lblShadows.Size = new System.Drawing.Size(82, 13);
            this.lblShadows.TabIndex = 4;
            this.lblShadows.Text = "Show shadows:";
            // 
            // lblPageFlipping
            // 
            this.lblPageFlipping.AutoSize = true;
            this.lblPageFlipping.Location = new System.Drawing.Point(39, 59);
            this.lblPageFlipping.Name = "lblPageFlipping";
            this.lblPageFlipping.Size = new System.Drawing.Size(71, 13);
            this.lblPageFlipping.TabIndex = 3;
            this.lblPageFlipping.Text = "Page flipping:";
            // 
            // radWindow
            // 
            this.radWindow.AutoSize = true;
            this.radWindow.Location = new System.Drawing.Point(197, 24);
            this.radWindow.Name = "radWindow";
            this.radWindow.Size = new System.Drawing.Size(64, 17);
            this.radWindow.TabIndex = 2;
            this.radWindow.Text = "Window";
            this.radWindow.UseVisualStyleBackColor = true;
            this.radWindow.CheckedChanged += new System.EventHandler(this.radWindow_CheckedChanged);
            // 
            // radFullscreen
            // 
            this.radFullscreen.AutoSize = true;
            this.radFullscreen.Location = new System.Drawing.Point(118, 24);
            this.radFullscreen.Name = "radFullscreen";
            this.radFullscreen.Size = new System.Drawing.Size(73, 17);
            this.radFullscreen.TabIndex = 1;
            this.radFullscreen.Text = "Fullscreen";
            this.radFullscreen.UseVisualStyleBackColor = true;
            this.radFullscreen.CheckedChanged += new System.EventHandler(this.radFullscreen_CheckedChanged);
            // 
            // lblScreen
            // 
            this.lblScreen.AutoSize = true;
            this.lblScreen.Location = new System.Drawing.Point(39, 26);
            this.lblScreen.Name = "lblScreen";
            this.lblScreen.Size = new System.Drawing.Size(73, 13);
            this.lblScreen.TabIndex = 0;
            this.lblScreen.Text = "Screen mode:";
            // 
            // tabPage3
            // 
            this.tabPage3.Controls.Add(this.chkSound);
            this.tabPage3.Controls.Add(this.lblSound);
            this.tabPage3.Controls.Add(this.chkMusic);
            this.tabPage3.Controls.Add(this.lblMusic);
            this.tabPage3.Location = new System.Drawing.Point(4, 22);
            this.tabPage3.Name = "tabPage3";
            this.tabPage3.Size = new System.Drawing.Size(491, 194);
            this.tabPage3.TabIndex = 2;
            this.tabPage3.Text = "Sound";
            this.tabPage3.UseVisualStyleBackColor = true;
            // 
            // chkSound
            // 
            this.chkSound.AutoSize = true;
            this.chkSound.Location = new System.Drawing.Point(116, 44);
            this.chkSound.Name = "chkSound";
            this.chkSound.Size = new System.Drawing.Size(67, 17);
            this.chkSound.TabIndex = 12;
            this.chkSound.Text = "Disabled";
            this.chkSound.UseVisualStyleBackColor = true;
            this.chkSound.CheckedChanged += new System.EventHandler(this.chkSound_CheckedChanged);
            // 
            // lblSound
            // 
            this.lblSound.AutoSize = true;
            this.lblSound.Location = new System.Drawing.Point(34, 45);
            this.lblSound.Name = "lblSound";
            this.lblSound.Size = new System.Drawing.Size(76, 13);
            this.lblSound.TabIndex = 11;
            this.lblSound.Text = "Sound effects:";
            // 
            // chkMusic
            // 
            this.chkMusic.AutoSize = true;
            this.chkMusic.Location = new System.Drawing.Point(116, 25);
            this.chkMusic.Name = "chkMusic";
            this.chkMusic.Size = new System.Drawing.Size(67, 17);
            this.chkMusic.TabIndex = 10;
            this.chkMusic.Text = "Disabled";
            this.chkMusic.UseVisualStyleBackColor = true;
            this.chkMusic.CheckedChanged += new System.EventHandler(this.chkMusic_CheckedChanged);
            // 
            // lblMusic
            // 
            this.lblMusic.AutoSize = true;
            this.lblMusic.Location = new System.Drawing.Point(12, 26);
            this.lblMusic.Name = "lblMusic";
            this.lblMusic.Size = new System.Drawing.Size(98, 13);
            this.lblMusic.TabIndex = 9;
            this.lblMusic.Text = "Background music:";
            // 
            // tabPage4
            // 
            this.tabPage4.Controls.Add(this.cmbKeyboard);
            this.tabPage4.Controls.Add(this.lblKeyboard);
            this.tabPage4.Controls.Add(this.cmbLanguage);
            this.tabPage4.Controls.Add(this.lblLanguage);
            this.tabPage4.Location = new System.Drawing.Point(4, 22);
            this.tabPage4.Name = "tabPage4";
            this.tabPage4.Size = new System.Drawing.Size(491, 194);
            this.tabPage4.TabIndex = 3;
            this.tabPage4.Text = "Language";
            this.tabPage4.UseVisualStyleBackColor = true;
            // 
            // cmbKeyboard
            // 
            this.cmbKeyboard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbKeyboard.FormattingEnabled = true;
            this.cmbKeyboard.Items.AddRange(new object[] {
            "English",
            "Dutch",
            "Swedish",
            "Azerty"});
            this.cmbKeyboard.Location = new System.Drawing.Point(118, 50);
            this.cmbKeyboard.Name = "cmbKeyboard";
            this.cmbKeyboard.Size = new System.Drawing.Size(148, 21);
            this.cmbKeyboard.TabIndex = 4;
            this.cmbKeyboard.SelectedIndexChanged += new System.EventHandler(this.cmbKeyboard_SelectedIndexChanged);
            // 
            // lblKeyboard
            // 
            this.lblKeyboard.AutoSize = true;
            this.lblKeyboard.Location = new System.Drawing.Point(26, 53);
            this.lblKeyboard.Name = "lblKeyboard";
            this.lblKeyboard.Size = new System.Drawing.Size(86, 13);
            this.lblKeyboard.TabIndex = 3;
            this.lblKeyboard.Text = "Keyboard layout:";
            // 
            // cmbLanguage
            // 
            this.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbLanguage.FormattingEnabled = true;
            this.cmbLanguage.Items.AddRange(new object[] {
            "English",
            "Dutch",
            "Swedish",
            "Portuguese"});
            this.cmbLanguage.Location = new System.Drawing.Point(118, 23);
            this.cmbLanguage.Name = "cmbLanguage";
            this.cmbLanguage.Size = new System.Drawing.Size(148, 21);
            this.cmbLanguage.TabIndex = 2;
            this.cmbLanguage.SelectedIndexChanged += new System.EventHandler(this.cmbLanguage_SelectedIndexChanged);
            // 
            // lblLanguage
            // 
            this.lblLanguage.AutoSize = true;
            this.lblLanguage.Location = new System.Drawing.Point(54, 26);
            this.lblLanguage.Name = "lblLanguage";
            this.lblLanguage.Size = new System.Drawing.Size(58, 13);
            this.lblLanguage.TabIndex = 1;
            this.lblLanguage.Text = "Language:";
            // 
            // tabPage5
            // 
            this.tabPage5.Controls.Add(this.txtLog);
            this.tabPage5.Controls.Add(this.lblLogFile);
            this.tabPage5.Controls.Add(this.chkLog);
            this.tabPage5.Controls.Add(this.chkInteraction);
            this.tabPage5.Controls.Add(this.chkWhispers);
            this.tabPage5.Controls.Add(this.lblLogChat);
            this.tabPage5.Controls.Add(this.lblInteraction);
            this.tabPage5.Controls.Add(this.lblWhispers);
            this.tabPage5.Controls.Add(this.radNoFilter);
            this.tabPage5.Controls.Add(this.radHeavyFilter);
            this.tabPage5.Controls.Add(this.radStandardFilter);
            this.tabPage5.Controls.Add(this.lblLangFilter);
            this.tabPage5.Location = new System.Drawing.Point(4, 22);
            this.tabPage5.Name = "tabPage5";
            this.tabPage5.Size = new System.Drawing.Size(491, 194);
            this.tabPage5.TabIndex = 4;
            this.tabPage5.Text = "Socialize";
            this.tabPage5.UseVisualStyleBackColor = true;
            // 
            // txtLog
            // 
            this.txtLog.Enabled = false;
            this.txtLog.Location = new System.Drawing.Point(118, 141);
            this.txtLog.Name = "txtLog";
            this.txtLog.Size = new System.Drawing.Size(187, 20);
            this.txtLog.TabIndex = 16;
            // 
            // lblLogFile
            // 
            this.lblLogFile.AutoSize = true;
            this.lblLogFile.Location = new System.Drawing.Point(68, 144);
            this.lblLogFile.Name = "lblLogFile";
            this.lblLogFile.Size = new System.Drawing.Size(44, 13);
            this.lblLogFile.TabIndex = 15;
            this.lblLogFile.Text = "Log file:";
            // 
            // chkLog
            // 
            this.chkLog.AutoSize = true;
            this.chkLog.Location = new System.Drawing.Point(118, 118);
            this.chkLog.Name = "chkLog";
            this.chkLog.Size = new System.Drawing.Size(67, 17);
            this.chkLog.TabIndex = 14;
            this.chkLog.Text = "Disabled";
            this.chkLog.UseVisualStyleBackColor = true;
            this.chkLog.CheckedChanged += new System.EventHandler(this.chkLog_CheckedChanged);
            // 
            // chkInteraction
            // 
            this.chkInteraction.AutoSize = true;
            this.chkInteraction.Location = new System.Drawing.Point(118, 95);
            this.chkInteraction.Name = "chkInteraction";
            this.chkInteraction.Size = new System.Drawing.Size(67, 17);
            this.chkInteraction.TabIndex = 13;
            this.chkInteraction.Text = "Disabled";
            this.chkInteraction.UseVisualStyleBackColor = true;
            this.chkInteraction.CheckedChanged += new System.EventHandler(this.chkInteraction_CheckedChanged);
            // 
            // chkWhispers
            // 
            this.chkWhispers.AutoSize = true;
            this.chkWhispers.Location = new System.Drawing.Point(118, 73);
            this.chkWhispers.Name = "chkWhispers";
            this.chkWhispers.Size = new System.Drawing.Size(67, 17);
            this.chkWhispers.TabIndex = 12;
            this.chkWhispers.Text = "Disabled";
            this.chkWhispers.UseVisualStyleBackColor = true;
            this.chkWhispers.CheckedChanged += new System.EventHandler(this.chkWhispers_CheckedChanged);
            // 
            // lblLogChat
            // 
            this.lblLogChat.AutoSize = true;
            this.lblLogChat.Location = new System.Drawing.Point(32, 119);
            this.lblLogChat.Name = "lblLogChat";
            this.lblLogChat.Size = new System.Drawing.Size(80, 13);
            this.lblLogChat.TabIndex = 11;
            this.lblLogChat.Text = "Log chat to file:";
            // 
            // lblInteraction
            // 
            this.lblInteraction.AutoSize = true;
            this.lblInteraction.Location = new System.Drawing.Point(52, 96);
            this.lblInteraction.Name = "lblInteraction";
            this.lblInteraction.Size = new System.Drawing.Size(60, 13);
            this.lblInteraction.TabIndex = 10;
            this.lblInteraction.Text = "Interaction:";
            // 
            // lblWhispers
            // 
            this.lblWhispers.AutoSize = true;
            this.lblWhispers.Location = new System.Drawing.Point(35, 74);
            this.lblWhispers.Name = "lblWhispers";
            this.lblWhispers.Size = new System.Drawing.Size(77, 13);
            this.lblWhispers.TabIndex = 9;
            this.lblWhispers.Text = "Hear whispers:";
            // 
            // radNoFilter
            // 
            this.radNoFilter.AutoSize = true;
            this.radNoFilter.Location = new System.Drawing.Point(254, 33);
            this.radNoFilter.Name = "radNoFilter";
            this.radNoFilter.Size = new System.Drawing.Size(51, 17);
            this.radNoFilter.TabIndex = 6;
            this.radNoFilter.Text = "None";
            this.radNoFilter.UseVisualStyleBackColor = true;
            this.radNoFilter.CheckedChanged += new System.EventHandler(this.radNoFilter_CheckedChanged);
            // 
            // radHeavyFilter
            // 
            this.radHeavyFilter.AutoSize = true;
            this.radHeavyFilter.Location = new System.Drawing.Point(192, 33);
            this.radHeavyFilter.Name = "radHeavyFilter";
            this.radHeavyFilter.Size = new System.Drawing.Size(56, 17);
            this.radHeavyFilter.TabIndex = 5;
            this.radHeavyFilter.Text = "Heavy";
            this.radHeavyFilter.UseVisualStyleBackColor = true;
            this.radHeavyFilter.CheckedChanged += new System.EventHandler(this.radHeavyFilter_CheckedChanged);
            // 
            // radStandardFilter
            // 
            this.radStandardFilter.AutoSize = true;
            this.radStandardFilter.Location = new System.Drawing.Point(118, 33);
            this.radStandardFilter.Name = "radStandardFilter";
            this.radStandardFilter.Size = new System.Drawing.Size(68, 17);
            this.radStandardFilter.TabIndex = 4;
            this.radStandardFilter.Text = "Standard";
            this.radStandardFilter.UseVisualStyleBackColor = true;
            this.radStandardFilter.CheckedChanged += new System.EventHandler(this.radStandardFilter_CheckedChanged);
            // 
            // lblLangFilter
            // 
            this.lblLangFilter.AutoSize = true;
            this.lblLangFilter.Location = new System.Drawing.Point(32, 35);
            this.lblLangFilter.Name = "lblLangFilter";
            this.lblLangFilter.Size = new System.Drawing.Size(80, 13);
            this.lblLangFilter.TabIndex = 3;
            this.lblLangFilter.Text = "Language filter:";
            // 
            // tabPage6
            // 
            this.tabPage6.Controls.Add(this.chkStaticObjects);
            this.tabPage6.Controls.Add(this.lblStaticObjects);
            this.tabPage6.Controls.Add(this.chkSkipSoftpad);
            this.tabPage6.Controls.Add(this.lblSkipSoftpad);
            this.tabPage6.Controls.Add(this.chkSkipIntro);
            this.tabPage6.Controls.Add(this.lblSkipIntro);
            this.tabPage6.Controls.Add(this.chkBlockTransfer);
            this.tabPage6.Controls.Add(this.lblBlockTransfer);
            this.tabPage6.Controls.Add(this.chkStaticTiles);
            this.tabPage6.Controls.Add(this.lblStaticTiles);
            this.tabPage6.Controls.Add(this.chkStaticSprites);
            this.tabPage6.Controls.Add(this.lblStaticSprites);
            this.tabPage6.Controls.Add(this.chkOnTop);
            this.tabPage6.Controls.Add(this.lblOnTop);
            this.tabPage6.Controls.Add(this.chkSizeable);
            this.tabPage6.Controls.Add(this.lblSizeable);
            this.tabPage6.Location = new System.Drawing.Point(4, 22);
            this.tabPage6.Name = "tabPage6";
            this.tabPage6.Size = new System.Drawing.Size(491, 194);
            this.tabPage6.TabIndex = 5;
            this.tabPage6.Text = "Advanced";
            this.tabPage6.UseVisualStyleBackColor = true;
            // 
            // chkStaticObjects
            // 
            this.chkStaticObjects.AutoSize = true;
            this.chkStaticObjects.Location = new System.Drawing.Point(116, 100);
            this.chkStaticObjects.Name = "chkStaticObjects";
            this.chkStaticObjects.Size = new System.Drawing.Size(67, 17);
            this.chkStaticObjects.TabIndex = 26;
            this.chkStaticObjects.Text = "Disabled";
            this.chkStaticObjects.UseVisualStyleBackColor = true;
            this.chkStaticObjects.CheckedChanged += new System.EventHandler(this.chkStaticObjects_CheckedChanged);
            // 
            // lblStaticObjects
            // 
            this.lblStaticObjects.AutoSize = true;
            this.lblStaticObjects.Location = new System.Drawing.Point(36, 101);
            this.lblStaticObjects.Name = "lblStaticObjects";
            this.lblStaticObjects.Size = new System.Drawing.Size(74, 13);
            this.lblStaticObjects.TabIndex = 25;
            this.lblStaticObjects.Text = "Static objects:";
            // 
            // chkSkipSoftpad
            // 
            this.chkSkipSoftpad.AutoSize = true;
            this.chkSkipSoftpad.Location = new System.Drawing.Point(116, 169);
            this.chkSkipSoftpad.Name = "chkSkipSoftpad";
            this.chkSkipSoftpad.Size = new System.Drawing.Size(67, 17);
            this.chkSkipSoftpad.TabIndex = 24;
            this.chkSkipSoftpad.Text = "Disabled";
            this.chkSkipSoftpad.UseVisualStyleBackColor = true;
            this.chkSkipSoftpad.CheckedChanged += new System.EventHandler(this.chkSkipSoftpad_CheckedChanged);
            // 
            // lblSkipSoftpad
            // 
            this.lblSkipSoftpad.AutoSize = true;
            this.lblSkipSoftpad.Location = new System.Drawing.Point(41, 170);
            this.lblSkipSoftpad.Name = "lblSkipSoftpad";
            this.lblSkipSoftpad.Size = new System.Drawing.Size(69, 13);
            this.lblSkipSoftpad.TabIndex = 23;
            this.lblSkipSoftpad.Text = "Skip softpad:";
            // 
            // chkSkipIntro
            // 
            this.chkSkipIntro.AutoSize = true;
            this.chkSkipIntro.Location = new System.Drawing.Point(116, 146);
            this.chkSkipIntro.Name = "chkSkipIntro";
            this.chkSkipIntro.Size = new System.Drawing.Size(67, 17);
            this.chkSkipIntro.TabIndex = 22;
            this.chkSkipIntro.Text = "Disabled";
            this.chkSkipIntro.UseVisualStyleBackColor = true;
            this.chkSkipIntro.CheckedChanged += new System.EventHandler(this.chkSkipIntro_CheckedChanged);
            // 
            // lblSkipIntro
            // 
            this.lblSkipIntro.AutoSize = true;
            this.lblSkipIntro.Location = new System.Drawing.Point(56, 147);
            this.lblSkipIntro.Name = "lblSkipIntro";
            this.lblSkipIntro.Size = new System.Drawing.Size(54, 13);
            this.lblSkipIntro.TabIndex = 21;
            this.lblSkipIntro.Text = "Skip intro:";
            // 
            // chkBlockTransfer
            // 
            this.chkBlockTransfer.AutoSize = true;
            this.chkBlockTransfer.Location = new System.Drawing.Point(116, 123);
            this.chkBlockTransfer.Name = "chkBlockTransfer";
            this.chkBlockTransfer.Size = new System.Drawing.Size(67, 17);
            this.chkBlockTransfer.TabIndex = 20;
            this.chkBlockTransfer.Text = "Disabled";
            this.chkBlockTransfer.UseVisualStyleBackColor = true;
            this.chkBlockTransfer.CheckedChanged += new System.EventHandler(this.chkBlockTransfer_CheckedChanged);
            // 
            // lblBlockTransfer
            // 
            this.lblBlockTransfer.AutoSize = true;
            this.lblBlockTransfer.Location = new System.Drawing.Point(35, 124);
            this.lblBlockTransfer.Name = "lblBlockTransfer";
            this.lblBlockTransfer.Size = new System.Drawing.Size(75, 13);
            this.lblBlockTransfer.TabIndex = 19;
            this.lblBlockTransfer.Text = "Block transfer:";
            // 
            // chkStaticTiles
            // 
            this.chkStaticTiles.AutoSize = true;
            this.chkStaticTiles.Location = new System.Drawing.Point(116, 77);
            this.chkStaticTiles.Name = "chkStaticTiles";
            this.chkStaticTiles.Size = new System.Drawing.Size(67, 17);
            this.chkStaticTiles.TabIndex = 18;
            this.chkStaticTiles.Text = "Disabled";
            this.chkStaticTiles.UseVisualStyleBackColor = true;
            this.chkStaticTiles.CheckedChanged += new System.EventHandler(this.chkStaticTiles_CheckedChanged);
            // 
            // lblStaticTiles
            // 
            this.lblStaticTiles.AutoSize = true;
            this.lblStaticTiles.Location = new System.Drawing.Point(52, 78);
            this.lblStaticTiles.Name = "lblStaticTiles";
            this.lblStaticTiles.Size = new System.Drawing.Size(58, 13);
            this.lblStaticTiles.TabIndex = 17;
            this.lblStaticTiles.Text = "Static tiles:";
            // 
            // chkStaticSprites
            // 
            this.chkStaticSprites.AutoSize = true;
            this.chkStaticSprites.Location = new System.Drawing.Point(116, 54);
            this.chkStaticSprites.Name = "chkStaticSprites";
            this.chkStaticSprites.Size = new System.Drawing.Size(67, 17);
            this.chkStaticSprites.TabIndex = 16;
            this.chkStaticSprites.Text = "Disabled";
            this.chkStaticSprites.UseVisualStyleBackColor = true;
            this.chkStaticSprites.CheckedChanged += new System.EventHandler(this.chkStaticSprites_CheckedChanged);
            // 
            // lblStaticSprites
            // 
            this.lblStaticSprites.AutoSize = true;
            this.lblStaticSprites.Location = new System.Drawing.Point(40, 55);
            this.lblStaticSprites.Name = "lblStaticSprites";
            this.lblStaticSprites.Size = new System.Drawing.Size(70, 13);
            this.lblStaticSprites.TabIndex = 15;
            this.lblStaticSprites.Text = "Static sprites:";
            // 
            // chkOnTop
            // 
            this.chkOnTop.AutoSize = true;
            this.chkOnTop.Location = new System.Drawing.Point(116, 31);
            this.chkOnTop.Name = "chkOnTop";
            this.chkOnTop.Size = new System.Drawing.Size(67, 17);
            this.chkOnTop.TabIndex = 14;
            this.chkOnTop.Text = "Disabled";
            this.chkOnTop.UseVisualStyleBackColor = true;
            this.chkOnTop.CheckedChanged += new System.EventHandler(this.chkOnTop_CheckedChanged);
            // 
            // lblOnTop
            // 
            this.lblOnTop.AutoSize = true;
            this.lblOnTop.Location = new System.Drawing.Point(46, 32);
            this.lblOnTop.Name = "lblOnTop";
            this.lblOnTop.Size = new System.Drawing.Size(64, 13);
            this.lblOnTop.TabIndex = 13;
            this.lblOnTop.Text = "Stay on top:";
            // 
            // chkSizeable
            // 
            this.chkSizeable.AutoSize = true;
            this.chkSizeable.Location = new System.Drawing.Point(116, 8);
            this.chkSizeable.Name = "chkSizeable";
            this.chkSizeable.Size = new System.Drawing.Size(67, 17);
            this.chkSizeable.TabIndex = 12;
            this.chkSizeable.Text = "Disabled";
            this.chkSizeable.UseVisualStyleBackColor = true;
            this.chkSizeable.CheckedChanged += new System.EventHandler(this.chkSizeable_CheckedChanged);
            // 
            // lblSizeable
            // 
            this.lblSizeable.AutoSize = true;
            this.lblSizeable.Location = new System.Drawing.Point(32, 9);
            this.lblSizeable.Name = "lblSizeable";
            this.lblSizeable.Size = new System.Drawing.Size(78, 13);
            this.lblSizeable.TabIndex = 11;
            this.lblSizeable.Text = "Sizeable client:";
            // 
            // btnSave
            // 
            this.btnSave.Location = new System.Drawing.Point(172, 289);
            this.btnSave.Name = "btnSave";
            this.btnSave.Size = new System.Drawing.Size(154, 23);
            this.btnSave.TabIndex = 2;
            this.btnSave.Text = "Save All Settings";
            this.btnSave.UseVisualStyleBackColor = true;
            this.btnSave.Click += new System.EventHandler(this.btnSave_Click);
            // 
            // tTip
            // 
            this.tTip.AutoPopDelay = 5000;
            this.tTip.InitialDelay = 300;
            this.tTip.IsBalloon = true;
            this.tTip.ReshowDelay = 100;
            this.tTip.Popup += new System.Windows.Forms.PopupEventHandler(this.tTip_Popup);
            // 
            // pictureBox1
            // 
            this.pictureBox1.Image = global::Fallen_Evolution_Configuration.Properties.Resources.image33;
            this.pictureBox1.Location = new System.Drawing.Point(12, 12);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(49, 45);
            this.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.pictureBox1.TabIndex = 3;
            this.pictureBox1.TabStop = false;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.BackColor = System.Drawing.Color.DarkViolet;
            this.label1.Location = new System.Drawing.Point(67, 28);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(147, 13);
            this.label1.TabIndex = 4;
            this.label1.Text = "Fallen Evolution Configuration";
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Indigo;
            this.ClientSize = new System.Drawing.Size(499, 319);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.pictureBox1);
            this.Controls.Add(this.btnSave);
            this.Controls.Add(this.tabControl1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximizeBox = false;
            this.Name = "Form1";
            this.Text = "Fallen Evolution Configuration";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.Form1_FormClosing);
            this.Load += new System.EventHandler(this.Form1_Load);
            this.tabControl1.ResumeLayout(false);
            this.tabPage1.ResumeLayout(false);
            this.tabPage1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numPort)).EndInit();
            this.tabPage2.ResumeLayout(false);
            this.tabPage2.PerformLayout();
            this.tabPage3.ResumeLayout(false);
            this.tabPage3.PerformLayout();
            this.tabPage4.ResumeLayout(false);
            this.tabPage4.PerformLayout();
            this.tabPage5.ResumeLayout(false);
            this.tabPage5.PerformLayout();
            this.tabPage6.ResumeLayout(false);
            this.tabPage6.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.TabControl tabControl1;
        private System.Windows.Forms.TabPage tabPage1;
        private System.Windows.Forms.TabPage tabPage2;
        private System.Windows.Forms.TabPage tabPage3;
        private System.Windows.Forms.TabPage tabPage4;
        private System.Windows.Forms.TabPage tabPage5;
        private System.Windows.Forms.TabPage tabPage6;
        private System.Windows.Forms.NumericUpDown numPort;
        private System.Windows.Forms.Label lblPort;
        private System.Windows.Forms.ComboBox cmbIP;
        private System.Windows.Forms.Label lblIP;
        private System.Windows.Forms.RadioButton radWindow;
        private System.Windows.Forms.RadioButton radFullscreen;
        private System.Windows.Forms.Label lblScreen;
        private System.Windows.Forms.CheckBox chkChatBalloons;
        private System.Windows.Forms.CheckBox chkShadows;
        private System.Windows.Forms.CheckBox chkPageFlipping;
        private System.Windows.Forms.Label lblChatBalloons;
        private System.Windows.Forms.Label lblShadows;
        private System.Windows.Forms.Label lblPageFlipping;
        private System.Windows.Forms.CheckBox chkMusic;
        private System.Windows.Forms.Label lblMusic;
        private System.Windows.Forms.CheckBox chkSound;
        private System.Windows.Forms.Label lblSound;
        private System.Windows.Forms.ComboBox cmbLanguage;
        private System.Windows.Forms.Label lblLanguage;
        private System.Windows.Forms.ComboBox cmbKeyboard;
        private System.Windows.Forms.Label lblKeyboard;
        private System.Windows.Forms.RadioButton radNoFilter;
        private System.Windows.Forms.RadioButton radHeavyFilter;
        private System.Windows.Forms.RadioButton radStandardFilter;
        private System.Windows.Forms.Label lblLangFilter;
        private System.Windows.Forms.CheckBox chkLog;
        private System.Windows.Forms.CheckBox chkInteraction;
        private System.Windows.Forms.CheckBox chkWhispers;
        private System.Windows.Forms.Label lblLogChat;
        private System.Windows.Forms.Label lblInteraction;
        private System.Windows.Forms.Label lblWhispers;
        private System.Windows.Forms.TextBox txtLog;
        private System.Windows.Forms.Label lblLogFile;
        private System.Windows.Forms.CheckBox chkSkipSoftpad;
        private System.Windows.Forms.Label lblSkipSoftpad;
        private System.Windows.Forms.CheckBox chkSkipIntro;
        private System.Windows.Forms.Label lblSkipIntro;
        private System.Windows.Forms.CheckBox chkBlockTransfer;
        private System.Windows.Forms.Label lblBlockTransfer;
        private System.Windows.Forms.CheckBox chkStaticTiles;
        private System.Windows.Forms.Label lblStaticTiles;
        private System.Windows.Forms.CheckBox chkStaticSprites;
        private System.Windows.Forms.Label lblStaticSprites;
        private System.Windows.Forms.CheckBox chkOnTop;
        private System.Windows.Forms.Label lblOnTop;
        private System.Windows.Forms.CheckBox chkSizeable;
        private System.Windows.Forms.Label lblSizeable;
        private System.Windows.Forms.Button btnSave;
        private System.Windows.Forms.ToolTip tTip;
        private System.Windows.Forms.PictureBox pictureBox1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.CheckBox chkStaticObjects;
        private System.Windows.Forms.Label lblStaticObjects;
        private System.Windows.Forms.Button btnRemove;
        private System.Windows.Forms.Button btnAdd;
    }
}
