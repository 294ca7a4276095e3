/*
 * Runs a pitch-guessing round: the Start button picks a random note index from 1 to 51, a worker
 * thread beeps that note's frequency for up to a minute, and the user names the note in the
 * drop-down. Form1_Load fills the frequency table before any click. The click handler draws the
 * index and unlocks the list, and the selection handler judges the answer and unlocks the button
 * again. While the form is idle, a one-second timer walks the button's text around its nine
 * alignments.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Threading;
using System.Windows.Forms;

namespace beep_for_fun
{
    [DesignerGenerated()]
    public class Form1 : Form
    {
        public Form1() : base()
        {
            // Required for Windows Form Designer support
            InitializeComponent();
        }

        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private IContainer components;

        // Required by the Windows Form Designer
        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.Button1 = new Button();
            this.Button1.Click += new EventHandler(Button1_Click);
            this.startbuttonani = new System.Windows.Forms.Timer(components);
            this.startbuttonani.Tick += new EventHandler(startbuttonani_Tick);
            this.Label3 = new Label();
            this.ComboBox1 = new ComboBox();
            this.ComboBox1.SelectedIndexChanged += new EventHandler(ComboBox1_SelectedIndexChanged);
            this.Label1 = new Label();
            this.Label2 = new Label();
            this.SuspendLayout();
            // 
            // Button1
            // 
            this.Button1.Font = new Font("Comic Sans MS", 20.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Button1.Location = new Point(12, 12);
            this.Button1.Name = "Button1";
            this.Button1.Size = new Size(168, 77);
            this.Button1.TabIndex = 0;
            this.Button1.Text = "Start";
            this.Button1.TextAlign = ContentAlignment.TopLeft;
            this.Button1.UseVisualStyleBackColor = true;
            // 
            // startbuttonani
            // 
            this.startbuttonani.Enabled = true;
            this.startbuttonani.Interval = 1000;
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Font = new Font("Microsoft Sans Serif", 15.75F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Label3.Location = new Point(7, 114);
            this.Label3.Name = "Label3";
            this.Label3.Size = new Size(174, 25);
            this.Label3.TabIndex = 4;
            this.Label3.Text = "geschätzte Note:";
            // 
            // ComboBox1
            // 
            this.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList;
            this.ComboBox1.Enabled = false;
            this.ComboBox1.Font = new Font("Microsoft Sans Serif", 14.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.ComboBox1.FormattingEnabled = true;
            this.ComboBox1.Items.AddRange(new object[] { "c\'", "cis\'", "des\'", "d\'", "dis\'", "es\'", "e\'", "f\'", "fis\'", "ges\'", "g\'", "gis\'", "as\'", "a\'", "ais\'", "b\'", "h\'", "c\'\'", "cis\'\'", "des\'\'", "d\'\'", "dis\'\'", "es\'\'", "e\'\'", "f\'\'", "fis\'\'", "ges\'\'", "g\'\'", "gis\'\'", "as\'\'", "a\'\'", "ais\'\'", "b\'\'", "h\'\'", "c\'\'\'", "cis\'\'\'", "des\'\'\'", "d\'\'\'", "dis\'\'\'", "es\'\'\'", "e\'\'\'", "f\'\'\'", "fis\'\'\'", "ges\'\'\'", "g\'\'\'", "gis\'\'\'", "as\'\'\'", "a\'\'\'", "ais\'\'\'", "b\'\'\'", "h\'\'\'" });
            this.ComboBox1.Location = new Point(12, 142);
            this.ComboBox1.MaxDropDownItems = 18;
            this.ComboBox1.Name = "ComboBox1";
            this.ComboBox1.Size = new Size(168, 32);
            this.ComboBox1.TabIndex = 16;
            // 
            // Label1
            // 
            this.Label1.Font = new Font("Microsoft Sans Serif", 26.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.Label1.Location = new Point(12, 187);
            this.Label1.Name = "Label1";
            this.Label1.Size = new Size(168, 45);
            this.Label1.TabIndex = 17;
            this.Label1.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Label2
            // 
            this.Label2.Font = new Font("Microsoft Sans Serif", 15F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Label2.Location = new Point(2, 229);
            this.Label2.Name = "Label2";
            this.Label2.Size = new Size(190, 25);
            this.Label2.TabIndex = 18;
            this.Label2.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new SizeF(6.0f, 13.0f);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(192, 260);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.ComboBox1);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.Button1);
            this.Icon = ((Icon)(resources.GetObject("$this.Icon")));
            this.Load += new EventHandler(Form1_Load);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Form1";
            this.Text = "Beep-for-Fun";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        internal virtual Button Button1 { get; set; }

        internal virtual System.Windows.Forms.Timer startbuttonani { get; set; }

        internal virtual Label Label3 { get; set; }

        internal virtual ComboBox ComboBox1 { get; set; }

        internal virtual Label Label1 { get; set; }

        internal virtual Label Label2 { get; set; }

        void startbuttonani_Tick(object sender, EventArgs e)
        {
            if (Button1.TextAlign == ContentAlignment.BottomRight)
            {
                Button1.TextAlign = ContentAlignment.TopLeft;
            }
            else if (Button1.TextAlign == ContentAlignment.TopRight)
            {
                Button1.TextAlign = ContentAlignment.MiddleLeft;
            }
            else if (Button1.TextAlign == ContentAlignment.MiddleRight)
            {
                Button1.TextAlign = ContentAlignment.BottomLeft;
            }
            else
            {
                // ContentAlignment values are single bits (TopLeft 1, TopCenter 2, TopRight 4,
                // MiddleLeft 16, up to BottomRight 1024), so doubling moves the text one step
                // right within a row. The three branches above handle the row ends, where doubling
                // would give no valid value, e.g. TopRight 4 × 2 = 8.
                Button1.TextAlign = (ContentAlignment)((int)Button1.TextAlign * 2);
            }
        }

        /// <summary>
        /// Holds frequencies in Hz by note index; slot 0 is never filled and never read, because
        /// the drawn index starts at 1.
        /// </summary>
        float[] noten = new float[52];
        int wert; // int mit zufallswert

        void Button1_Click(object sender, EventArgs e)
        {
            Button1.Enabled = false;
            // Without a choice, picking last round's note again is a change and gets judged.
            ComboBox1.SelectedIndex = -1;
            ComboBox1.Enabled = true;
            startbuttonani.Enabled = false;
            VBMath.Randomize();
            // Rnd returns a value in [0, 1), so 51 × Rnd + 1 lies in [1, 52), and Int truncates it
            // to 1..51, matching the filled slots of noten and ComboBox item index + 1.
            wert = (int)Conversion.Int(51 * VBMath.Rnd() + 1);
            // The beep runs on its own thread because Console.Beep blocks for its whole duration,
            // 60 000 ms here, which would freeze the form if it ran on the UI thread.
            var musicthread = new Thread(playsub);
            musicthread.Start();
        }

        public void playsub()
        {
            // Reads wert, which the click handler sets before starting this thread; the frequency
            // is rounded, e.g. 261.63 becomes 262 Hz.
            Console.Beep((int)Math.Round(noten[wert]), 60000);
        }

        void Form1_Load(object sender, EventArgs e)
        {
            // Slots 1–17 follow the combo box order from c' to h'. Enharmonic pairs such as
            // cis'/des' (slots 2 and 3) share one frequency, yet only the drawn index counts as
            // right.
            noten[1] = 261.63f;
            noten[2] = 277.18f;
            noten[3] = 277.18f;
            noten[4] = 293.67f;
            noten[5] = 311.13f;
            noten[6] = 311.13f;
            noten[7] = 329.63f;
            noten[8] = 349.23f;
            noten[9] = 369.99f;
            noten[10] = 369.99f;
            noten[11] = 392.0f;
            noten[12] = 415.30f;
            noten[13] = 415.30f;
            noten[14] = 440f;
            noten[15] = 466.16f;
            noten[16] = 466.16f;
            noten[17] = 493.88f;
            for (int j = 18; j <= 34; j++)
            {
                // Fills the next octave by doubling: noten[18] = noten[1] × 2 = 523.26 Hz for c''.
                noten[j] = noten[j - 17] * 2.0f;
            }
            for (int i = 35; i <= 51; i++)
            {
                // Fills two octaves up at four times slots 1–17: noten[35] = 261.63 × 4 = 1046.52
                // Hz for c'''.
                noten[i] = noten[i - 34] * 2.0f * 2.0f;
            }
        }

        void ComboBox1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Setting SelectedIndex to -1 in the click handler also raises this event; the early
            // return keeps that reset from being judged.
            if (ComboBox1.SelectedIndex < 0)
            {
                return;
            }
            // Plays a 1 ms, 10 kHz click on the UI thread before the result shows.
            Console.Beep(10000, 1);
            Button1.Text = "Retry!";
            // wert is 1-based and SelectedIndex is 0-based, hence the +1; Items[wert - 1] below
            // gives the name of the drawn note.
            if (wert == ComboBox1.SelectedIndex + 1)
            {
                Label1.ForeColor = Color.Green;
                Label1.Text = "RICHTIG!";
                Label2.Text = ComboBox1.Items[wert - 1] + " stimmt!";
            }
            else
            {
                Label1.ForeColor = Color.Red;
                Label1.Text = "FALSCH!";
                Label2.Text = ComboBox1.Items[wert - 1] + " wärs gewesen";
            }
            Button1.Enabled = true;
            startbuttonani.Enabled = true;
            ComboBox1.Enabled = false;
        }
    }
}
