/*
 * Runs a panel that switches and shows eight digital outputs on one device, reached through the
 * TUSBKDIO calls. The constructor builds the controls, and assigning each control through its
 * property attaches its handler. Load then gathers the eight checkboxes and eight status labels
 * into RLOUT and RLST. Only after that may SetId bind a device ID, copy the device's output byte
 * into the checkboxes and start Timer1, whose ticks check the device with TUSBKRL_Chk and reread
 * the byte into the labels and the RLLED1 picture. Outputs are written three ways: a checkbox
 * change sends one bit; a CH ON/OFF button sends one bit, or with CheckBox1 ticked only edits the
 * pending byte RLOFLG; and Button1 sends RLOFLG whole.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace KxxRLSample
{
    public class KDIOForm : Form
    {
        /// <summary>
        /// Builds the panel without any device call, and DevId stays 0 at this point. The first
        /// read of the device happens in SetId, so a new form shows empty status labels until SetId
        /// has run.
        /// </summary>
        public KDIOForm()
        {
            // Load is hooked before the controls exist, but the RLOUT and RLST arrays are only
            // filled when Load runs, so SetId and IoCheck must not be called before the form has
            // loaded.
            this.Load += new EventHandler(this.KDIOForm_Load);
            this.DOUTStatus = new byte[2];
            // Each control is assigned through its property, and those setters attach the Click,
            // CheckStateChanged and Tick handlers, so no separate wiring step follows.
            this.InitializeComponent();
        }

        /// <summary>
        /// Releases the designer container, which owns Timer1, so the polling timer is disposed
        /// with the form.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // A disposing value of false means the call comes from the finalizer, where other
            // managed objects must not be touched, so the container is released only on an
            // explicit Dispose. Besides Timer1, the container also owns ImageList1, because both
            // were created with it in InitializeComponent. Disposing the timer stops further
            // ticks.
            if (disposing && this.components != null)
            {
                this.components.Dispose();
            }
            // Runs in both cases, so the form's own handle and its child controls are released by
            // the base class even when components is null.
            base.Dispose(disposing);
        }

        /// <summary>
        /// Every control is assigned through its property here, so the setters wire the Click,
        /// CheckStateChanged and Tick handlers as each control is created. Layout follows fixed
        /// steps. Status labels sit at x 0x48 (72) and checkboxes at x 0x18 (24), each row 16 px
        /// below the last, from y 0x30 (48) for output 0 to 160 for output 7, so row n is at 48 +
        /// 16n. The CH groups are 0x55 (85) wide and 91 px apart: 19, 110, 201, 292 (0x124) and so
        /// on up to 656 (0x290) for CH8. ImageList1 must keep images 0 and 1, which IoCheck picks
        /// by index. ControlBox is false, so the title bar has no close box.
        /// </summary>
        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(KDIOForm));
            this.RLST7 = new Label();
            this.RLST6 = new Label();
            this.RLST5 = new Label();
            this.RLST4 = new Label();
            this.RLST3 = new Label();
            this.RLST2 = new Label();
            this.RLST1 = new Label();
            this.RLST0 = new Label();
            this.RLOUT7 = new CheckBox();
            this.RLOUT6 = new CheckBox();
            this.RLOUT5 = new CheckBox();
            this.RLOUT4 = new CheckBox();
            this.RLOUT3 = new CheckBox();
            this.RLOUT2 = new CheckBox();
            this.RLOUT1 = new CheckBox();
            this.RLOUT0 = new CheckBox();
            this.Label2 = new Label();
            this.Label1 = new Label();
            this.Timer1 = new Timer(this.components);
            this.ImageList1 = new ImageList(this.components);
            this.ID1 = new GroupBox();
            this.CheckBox2 = new CheckBox();
            this.Button1 = new Button();
            this.CheckBox1 = new CheckBox();
            this.GRP8 = new GroupBox();
            this.RLLED8 = new PictureBox();
            this.RLOFF8 = new Button();
            this.RLON8 = new Button();
            this.GRP7 = new GroupBox();
            this.RLLED7 = new PictureBox();
            this.RLOFF7 = new Button();
            this.RLON7 = new Button();
            this.GRP6 = new GroupBox();
            this.RLLED6 = new PictureBox();
            this.RLOFF6 = new Button();
            this.RLON6 = new Button();
            this.GRP5 = new GroupBox();
            this.RLLED5 = new PictureBox();
            this.RLOFF5 = new Button();
            this.RLON5 = new Button();
            this.GRP4 = new GroupBox();
            this.RLLED4 = new PictureBox();
            this.ROFF4 = new Button();
            this.RLON4 = new Button();
            this.GRP3 = new GroupBox();
            this.RLLED3 = new PictureBox();
            this.RLOFF3 = new Button();
            this.RLON3 = new Button();
            this.GRP2 = new GroupBox();
            this.RLLED2 = new PictureBox();
            this.RLOFF2 = new Button();
            this.RLON2 = new Button();
            this.GRP1 = new GroupBox();
            this.RLLED1 = new PictureBox();
            this.RLOFF1 = new Button();
            this.RLON1 = new Button();
            this.ID1.SuspendLayout();
            this.GRP8.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED8)).BeginInit();
            this.GRP7.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED7)).BeginInit();
            this.GRP6.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED6)).BeginInit();
            this.GRP5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED5)).BeginInit();
            this.GRP4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED4)).BeginInit();
            this.GRP3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED3)).BeginInit();
            this.GRP2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED2)).BeginInit();
            this.GRP1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RLLED1)).BeginInit();
            this.SuspendLayout();
            this.ImageList1.ImageStream = (ImageListStreamer)resources.GetObject("ImageList1.ImageStream");
            this.ImageList1.TransparentColor = Color.Transparent;
            this.ImageList1.Images.SetKeyName(0, "Bitmap1.bmp");
            this.ImageList1.Images.SetKeyName(1, "Bitmap2.bmp");
            this.RLST7.BorderStyle = BorderStyle.Fixed3D;
            Point point = new Point(0x48, 160);
            this.RLST7.Location = point;
            this.RLST7.Name = "RLST7";
            Size size = new Size(0x30, 0x10);
            this.RLST7.Size = size;
            this.RLST7.TabIndex = 19;
            this.RLST6.BorderStyle = BorderStyle.Fixed3D;
            point = new Point(0x48, 0x90);
            this.RLST6.Location = point;
            this.RLST6.Name = "RLST6";
            size = new Size(0x30, 0x10);
            this.RLST6.Size = size;
            this.RLST6.TabIndex = 18;
            this.RLST5.BorderStyle = BorderStyle.Fixed3D;
            point = new Point(0x48, 0x80);
            this.RLST5.Location = point;
            this.RLST5.Name = "RLST5";
            size = new Size(0x30, 0x10);
            this.RLST5.Size = size;
            this.RLST5.TabIndex = 17;
            this.RLST4.BorderStyle = BorderStyle.Fixed3D;
            point = new Point(0x48, 0x70);
            this.RLST4.Location = point;
            this.RLST4.Name = "RLST4";
            size = new Size(0x30, 0x10);
            this.RLST4.Size = size;
            this.RLST4.TabIndex = 16;
            this.RLST3.BorderStyle = BorderStyle.Fixed3D;
            point = new Point(0x48, 0x60);
            this.RLST3.Location = point;
            this.RLST3.Name = "RLST3";
            size = new Size(0x30, 0x10);
            this.RLST3.Size = size;
            this.RLST3.TabIndex = 15;
            this.RLST2.BorderStyle = BorderStyle.Fixed3D;
            point = new Point(0x48, 80);
            this.RLST2.Location = point;
            this.RLST2.Name = "RLST2";
            size = new Size(0x30, 0x10);
            this.RLST2.Size = size;
            this.RLST2.TabIndex = 14;
            this.RLST1.BorderStyle = BorderStyle.Fixed3D;
            point = new Point(0x48, 0x40);
            this.RLST1.Location = point;
            this.RLST1.Name = "RLST1";
            size = new Size(0x30, 0x10);
            this.RLST1.Size = size;
            this.RLST1.TabIndex = 13;
            this.RLST0.BorderStyle = BorderStyle.Fixed3D;
            point = new Point(0x48, 0x30);
            this.RLST0.Location = point;
            this.RLST0.Name = "RLST0";
            size = new Size(0x30, 0x10);
            this.RLST0.Size = size;
            this.RLST0.TabIndex = 12;
            point = new Point(0x18, 0xa0);
            this.RLOUT7.Location = point;
            this.RLOUT7.Name = "RLOUT7";
            size = new Size(0x20, 0x10);
            this.RLOUT7.Size = size;
            this.RLOUT7.TabIndex = 11;
            this.RLOUT7.Text = "7";
            point = new Point(0x18, 0x90);
            this.RLOUT6.Location = point;
            this.RLOUT6.Name = "RLOUT6";
            size = new Size(0x20, 0x10);
            this.RLOUT6.Size = size;
            this.RLOUT6.TabIndex = 10;
            this.RLOUT6.Text = "6";
            point = new Point(0x18, 0x80);
            this.RLOUT5.Location = point;
            this.RLOUT5.Name = "RLOUT5";
            size = new Size(0x20, 0x10);
            this.RLOUT5.Size = size;
            this.RLOUT5.TabIndex = 9;
            this.RLOUT5.Text = "5";
            point = new Point(0x18, 0x70);
            this.RLOUT4.Location = point;
            this.RLOUT4.Name = "RLOUT4";
            size = new Size(0x20, 0x10);
            this.RLOUT4.Size = size;
            this.RLOUT4.TabIndex = 8;
            this.RLOUT4.Text = "4";
            point = new Point(0x18, 0x60);
            this.RLOUT3.Location = point;
            this.RLOUT3.Name = "RLOUT3";
            size = new Size(0x20, 0x10);
            this.RLOUT3.Size = size;
            this.RLOUT3.TabIndex = 7;
            this.RLOUT3.Text = "3";
            point = new Point(0x18, 80);
            this.RLOUT2.Location = point;
            this.RLOUT2.Name = "RLOUT2";
            size = new Size(0x20, 0x10);
            this.RLOUT2.Size = size;
            this.RLOUT2.TabIndex = 6;
            this.RLOUT2.Text = "2";
            point = new Point(0x18, 0x40);
            this.RLOUT1.Location = point;
            this.RLOUT1.Name = "RLOUT1";
            size = new Size(0x20, 0x10);
            this.RLOUT1.Size = size;
            this.RLOUT1.TabIndex = 5;
            this.RLOUT1.Text = "1";
            point = new Point(0x18, 0x30);
            this.RLOUT0.Location = point;
            this.RLOUT0.Name = "RLOUT0";
            size = new Size(0x20, 0x10);
            this.RLOUT0.Size = size;
            this.RLOUT0.TabIndex = 4;
            this.RLOUT0.Text = "0";
            point = new Point(80, 0x18);
            this.Label2.Location = point;
            this.Label2.Name = "Label2";
            size = new Size(0x30, 0x10);
            this.Label2.Size = size;
            this.Label2.TabIndex = 3;
            this.Label2.Text = "Coil";
            point = new Point(0x10, 0x18);
            this.Label1.Location = point;
            this.Label1.Name = "Label1";
            size = new Size(0x30, 0x10);
            this.Label1.Size = size;
            this.Label1.TabIndex = 2;
            this.Label1.Text = "Output";
            this.ID1.BackColor = Color.FromArgb(128, 255, 255);
            this.ID1.Controls.Add(this.CheckBox2);
            this.ID1.Controls.Add(this.Button1);
            this.ID1.Controls.Add(this.CheckBox1);
            this.ID1.Controls.Add(this.GRP8);
            this.ID1.Controls.Add(this.GRP7);
            this.ID1.Controls.Add(this.GRP6);
            this.ID1.Controls.Add(this.GRP5);
            this.ID1.Controls.Add(this.GRP4);
            this.ID1.Controls.Add(this.GRP3);
            this.ID1.Controls.Add(this.GRP2);
            this.ID1.Controls.Add(this.GRP1);
            point = new Point(0x8f, 0x0c);
            this.ID1.Location = point;
            this.ID1.Name = "ID1";
            size = new Size(0x2f7, 0xa4);
            this.ID1.Size = size;
            this.ID1.TabIndex = 22;
            this.ID1.TabStop = false;
            this.ID1.Text = "ID=0";
            this.CheckBox2.AutoSize = true;
            point = new Point(0x13, 0x10);
            this.CheckBox2.Location = point;
            this.CheckBox2.Name = "CheckBox2";
            size = new Size(0x60, 0x10);
            this.CheckBox2.Size = size;
            this.CheckBox2.TabIndex = 31;
            this.CheckBox2.Text = "USE=Checked";
            this.CheckBox2.UseVisualStyleBackColor = true;
            point = new Point(0x271, 14);
            this.Button1.Location = point;
            this.Button1.Name = "Button1";
            size = new Size(0x74, 0x15);
            this.Button1.Size = size;
            this.Button1.TabIndex = 30;
            this.Button1.Text = "一括出力　セット";
            this.Button1.UseVisualStyleBackColor = true;
            this.CheckBox1.AutoSize = true;
            point = new Point(0x222, 0x11);
            this.CheckBox1.Location = point;
            this.CheckBox1.Name = "CheckBox1";
            size = new Size(0x48, 0x10);
            this.CheckBox1.Size = size;
            this.CheckBox1.TabIndex = 29;
            this.CheckBox1.Text = "一括出力";
            this.CheckBox1.UseVisualStyleBackColor = true;
            this.GRP8.Controls.Add(this.RLLED8);
            this.GRP8.Controls.Add(this.RLOFF8);
            this.GRP8.Controls.Add(this.RLON8);
            point = new Point(0x290, 0x24);
            this.GRP8.Location = point;
            this.GRP8.Name = "GRP8";
            size = new Size(0x55, 0x76);
            this.GRP8.Size = size;
            this.GRP8.TabIndex = 28;
            this.GRP8.TabStop = false;
            this.GRP8.Text = "CH8";
            this.RLLED8.Image = (Image)resources.GetObject("RLLED8.Image");
            point = new Point(0x24, 0x12);
            this.RLLED8.Location = point;
            this.RLLED8.Name = "RLLED8";
            size = new Size(0x11, 0x13);
            this.RLLED8.Size = size;
            this.RLLED8.TabIndex = 2;
            this.RLLED8.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.RLOFF8.Location = point;
            this.RLOFF8.Name = "RLOFF8";
            size = new Size(0x2f, 0x1d);
            this.RLOFF8.Size = size;
            this.RLOFF8.TabIndex = 1;
            this.RLOFF8.Text = "OFF";
            this.RLOFF8.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON8.Location = point;
            this.RLON8.Name = "RLON8";
            size = new Size(0x2f, 0x1d);
            this.RLON8.Size = size;
            this.RLON8.TabIndex = 0;
            this.RLON8.Text = "ON";
            this.RLON8.UseVisualStyleBackColor = true;
            this.GRP7.Controls.Add(this.RLLED7);
            this.GRP7.Controls.Add(this.RLOFF7);
            this.GRP7.Controls.Add(this.RLON7);
            point = new Point(0x235, 0x24);
            this.GRP7.Location = point;
            this.GRP7.Name = "GRP7";
            size = new Size(0x55, 0x76);
            this.GRP7.Size = size;
            this.GRP7.TabIndex = 27;
            this.GRP7.TabStop = false;
            this.GRP7.Text = "CH7";
            this.RLLED7.ErrorImage = null;
            this.RLLED7.Image = (Image)resources.GetObject("RLLED7.Image");
            point = new Point(0x24, 0x12);
            this.RLLED7.Location = point;
            this.RLLED7.Name = "RLLED7";
            size = new Size(0x11, 0x13);
            this.RLLED7.Size = size;
            this.RLLED7.TabIndex = 2;
            this.RLLED7.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.RLOFF7.Location = point;
            this.RLOFF7.Name = "RLOFF7";
            size = new Size(0x2f, 0x1d);
            this.RLOFF7.Size = size;
            this.RLOFF7.TabIndex = 1;
            this.RLOFF7.Text = "OFF";
            this.RLOFF7.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON7.Location = point;
            this.RLON7.Name = "RLON7";
            size = new Size(0x2f, 0x1d);
            this.RLON7.Size = size;
            this.RLON7.TabIndex = 0;
            this.RLON7.Text = "ON";
            this.RLON7.UseVisualStyleBackColor = true;
            this.GRP6.Controls.Add(this.RLLED6);
            this.GRP6.Controls.Add(this.RLOFF6);
            this.GRP6.Controls.Add(this.RLON6);
            point = new Point(0x1da, 0x24);
            this.GRP6.Location = point;
            this.GRP6.Name = "GRP6";
            size = new Size(0x55, 0x76);
            this.GRP6.Size = size;
            this.GRP6.TabIndex = 26;
            this.GRP6.TabStop = false;
            this.GRP6.Text = "CH6";
            this.RLLED6.Image = (Image)resources.GetObject("RLLED6.Image");
            this.RLLED6.InitialImage = (Image)resources.GetObject("RLLED6.InitialImage");
            point = new Point(0x24, 0x12);
            this.RLLED6.Location = point;
            this.RLLED6.Name = "RLLED6";
            size = new Size(0x11, 0x13);
            this.RLLED6.Size = size;
            this.RLLED6.TabIndex = 2;
            this.RLLED6.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.RLOFF6.Location = point;
            this.RLOFF6.Name = "RLOFF6";
            size = new Size(0x2f, 0x1d);
            this.RLOFF6.Size = size;
            this.RLOFF6.TabIndex = 1;
            this.RLOFF6.Text = "OFF";
            this.RLOFF6.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON6.Location = point;
            this.RLON6.Name = "RLON6";
            size = new Size(0x2f, 0x1d);
            this.RLON6.Size = size;
            this.RLON6.TabIndex = 0;
            this.RLON6.Text = "ON";
            this.RLON6.UseVisualStyleBackColor = true;
            this.GRP5.Controls.Add(this.RLLED5);
            this.GRP5.Controls.Add(this.RLOFF5);
            this.GRP5.Controls.Add(this.RLON5);
            point = new Point(0x17f, 0x24);
            this.GRP5.Location = point;
            this.GRP5.Name = "GRP5";
            size = new Size(0x55, 0x76);
            this.GRP5.Size = size;
            this.GRP5.TabIndex = 25;
            this.GRP5.TabStop = false;
            this.GRP5.Text = "CH5";
            this.RLLED5.Image = (Image)resources.GetObject("RLLED5.Image");
            point = new Point(0x24, 0x12);
            this.RLLED5.Location = point;
            this.RLLED5.Name = "RLLED5";
            size = new Size(0x11, 0x13);
            this.RLLED5.Size = size;
            this.RLLED5.TabIndex = 2;
            this.RLLED5.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.RLOFF5.Location = point;
            this.RLOFF5.Name = "RLOFF5";
            size = new Size(0x2f, 0x1d);
            this.RLOFF5.Size = size;
            this.RLOFF5.TabIndex = 1;
            this.RLOFF5.Text = "OFF";
            this.RLOFF5.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON5.Location = point;
            this.RLON5.Name = "RLON5";
            size = new Size(0x2f, 0x1d);
            this.RLON5.Size = size;
            this.RLON5.TabIndex = 0;
            this.RLON5.Text = "ON";
            this.RLON5.UseVisualStyleBackColor = true;
            this.GRP4.Controls.Add(this.RLLED4);
            this.GRP4.Controls.Add(this.ROFF4);
            this.GRP4.Controls.Add(this.RLON4);
            point = new Point(0x124, 0x24);
            this.GRP4.Location = point;
            this.GRP4.Name = "GRP4";
            size = new Size(0x55, 0x76);
            this.GRP4.Size = size;
            this.GRP4.TabIndex = 24;
            this.GRP4.TabStop = false;
            this.GRP4.Text = "CH4";
            this.RLLED4.Image = (Image)resources.GetObject("RLLED4.Image");
            point = new Point(0x24, 0x12);
            this.RLLED4.Location = point;
            this.RLLED4.Name = "RLLED4";
            size = new Size(0x11, 0x13);
            this.RLLED4.Size = size;
            this.RLLED4.TabIndex = 2;
            this.RLLED4.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.ROFF4.Location = point;
            this.ROFF4.Name = "ROFF4";
            size = new Size(0x2f, 0x1d);
            this.ROFF4.Size = size;
            this.ROFF4.TabIndex = 1;
            this.ROFF4.Text = "OFF";
            this.ROFF4.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON4.Location = point;
            this.RLON4.Name = "RLON4";
            size = new Size(0x2f, 0x1d);
            this.RLON4.Size = size;
            this.RLON4.TabIndex = 0;
            this.RLON4.Text = "ON";
            this.RLON4.UseVisualStyleBackColor = true;
            this.GRP3.Controls.Add(this.RLLED3);
            this.GRP3.Controls.Add(this.RLOFF3);
            this.GRP3.Controls.Add(this.RLON3);
            point = new Point(0xc9, 0x24);
            this.GRP3.Location = point;
            this.GRP3.Name = "GRP3";
            size = new Size(0x55, 0x76);
            this.GRP3.Size = size;
            this.GRP3.TabIndex = 23;
            this.GRP3.TabStop = false;
            this.GRP3.Text = "CH3";
            this.RLLED3.Image = (Image)resources.GetObject("RLLED3.Image");
            point = new Point(0x24, 0x12);
            this.RLLED3.Location = point;
            this.RLLED3.Name = "RLLED3";
            size = new Size(0x11, 0x13);
            this.RLLED3.Size = size;
            this.RLLED3.TabIndex = 2;
            this.RLLED3.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.RLOFF3.Location = point;
            this.RLOFF3.Name = "RLOFF3";
            size = new Size(0x2f, 0x1d);
            this.RLOFF3.Size = size;
            this.RLOFF3.TabIndex = 1;
            this.RLOFF3.Text = "OFF";
            this.RLOFF3.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON3.Location = point;
            this.RLON3.Name = "RLON3";
            size = new Size(0x2f, 0x1d);
            this.RLON3.Size = size;
            this.RLON3.TabIndex = 0;
            this.RLON3.Text = "ON";
            this.RLON3.UseVisualStyleBackColor = true;
            this.GRP2.Controls.Add(this.RLLED2);
            this.GRP2.Controls.Add(this.RLOFF2);
            this.GRP2.Controls.Add(this.RLON2);
            point = new Point(110, 0x24);
            this.GRP2.Location = point;
            this.GRP2.Name = "GRP2";
            size = new Size(0x55, 0x76);
            this.GRP2.Size = size;
            this.GRP2.TabIndex = 22;
            this.GRP2.TabStop = false;
            this.GRP2.Text = "CH2";
            this.RLLED2.ErrorImage = null;
            this.RLLED2.Image = (Image)resources.GetObject("RLLED2.Image");
            point = new Point(0x25, 0x12);
            this.RLLED2.Location = point;
            this.RLLED2.Name = "RLLED2";
            size = new Size(0x11, 0x13);
            this.RLLED2.Size = size;
            this.RLLED2.TabIndex = 3;
            this.RLLED2.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.RLOFF2.Location = point;
            this.RLOFF2.Name = "RLOFF2";
            size = new Size(0x2f, 0x1d);
            this.RLOFF2.Size = size;
            this.RLOFF2.TabIndex = 1;
            this.RLOFF2.Text = "OFF";
            this.RLOFF2.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON2.Location = point;
            this.RLON2.Name = "RLON2";
            size = new Size(0x2f, 0x1d);
            this.RLON2.Size = size;
            this.RLON2.TabIndex = 0;
            this.RLON2.Text = "ON";
            this.RLON2.UseVisualStyleBackColor = true;
            this.GRP1.Controls.Add(this.RLLED1);
            this.GRP1.Controls.Add(this.RLOFF1);
            this.GRP1.Controls.Add(this.RLON1);
            point = new Point(0x13, 0x24);
            this.GRP1.Location = point;
            this.GRP1.Name = "GRP1";
            size = new Size(0x55, 0x76);
            this.GRP1.Size = size;
            this.GRP1.TabIndex = 21;
            this.GRP1.TabStop = false;
            this.GRP1.Text = "CH1";
            this.RLLED1.ErrorImage = null;
            point = new Point(0x24, 0x12);
            this.RLLED1.Location = point;
            this.RLLED1.Name = "RLLED1";
            size = new Size(0x11, 0x13);
            this.RLLED1.Size = size;
            this.RLLED1.TabIndex = 2;
            this.RLLED1.TabStop = false;
            point = new Point(0x13, 0x4d);
            this.RLOFF1.Location = point;
            this.RLOFF1.Name = "RLOFF1";
            size = new Size(0x2f, 0x1d);
            this.RLOFF1.Size = size;
            this.RLOFF1.TabIndex = 1;
            this.RLOFF1.Text = "OFF";
            this.RLOFF1.UseVisualStyleBackColor = true;
            point = new Point(0x13, 0x2a);
            this.RLON1.Location = point;
            this.RLON1.Name = "RLON1";
            size = new Size(0x2f, 0x1d);
            this.RLON1.Size = size;
            this.RLON1.TabIndex = 0;
            this.RLON1.Text = "ON";
            this.RLON1.UseVisualStyleBackColor = true;
            this.AutoScaleBaseSize = new Size(5, 12);
            this.ClientSize = new Size(910, 390);
            this.ControlBox = false;
            this.Controls.Add(this.ID1);
            this.Controls.Add(this.RLST4);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.RLST3);
            this.Controls.Add(this.RLOUT1);
            this.Controls.Add(this.RLST2);
            this.Controls.Add(this.RLOUT5);
            this.Controls.Add(this.RLST1);
            this.Controls.Add(this.RLST0);
            this.Controls.Add(this.RLOUT4);
            this.Controls.Add(this.RLOUT7);
            this.Controls.Add(this.RLST7);
            this.Controls.Add(this.RLOUT3);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.RLST6);
            this.Controls.Add(this.RLOUT0);
            this.Controls.Add(this.RLOUT2);
            this.Controls.Add(this.RLST5);
            this.Controls.Add(this.RLOUT6);
            this.Name = "KDIOForm";
            this.Text = "KDIOForm";
            this.ID1.ResumeLayout(false);
            this.ID1.PerformLayout();
            this.GRP8.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED8)).EndInit();
            this.GRP7.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED7)).EndInit();
            this.GRP6.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED6)).EndInit();
            this.GRP5.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED5)).EndInit();
            this.GRP4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED4)).EndInit();
            this.GRP3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED3)).EndInit();
            this.GRP2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED2)).EndInit();
            this.GRP1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.RLLED1)).EndInit();
            this.ResumeLayout(false);
        }

        /// <summary>
        /// Binds the panel to one device ID, copies the device's current output bits into the
        /// checkboxes, then starts polling every 100 ms. If the first read fails, the error is
        /// shown and the form is closed before the timer is ever enabled.
        /// </summary>
        public void SetId(short Id)
        {
            // Every later device call in the form passes DevId, so it is stored before the first
            // read. The title shows the number, so Id 3 gives "ID = 3  Panel".
            this.DevId = Id;
            this.Text = "ID = " + this.DevId + "  Panel";
            // Receives the output byte: bit n is output n, so 0x05 means outputs 0 and 2 are on.
            byte devStat = 0;
            // The byte is read once here to seed the checkboxes. A nonzero result is the only
            // thing treated as failure; devStat is then ignored.
            short result = TUSBKDIO.TUSBKRL_Read(this.DevId, ref devStat);
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
                // Close runs inside SetId, so the caller gets control back with a closing form and
                // the timer still disabled. No further device call is made from this path.
                this.Close();
            }
            else
            {
                // The mask pairs bit n with checkbox n. For example, a byte of 0x81 checks boxes 0
                // and 7 and unchecks the other six.
                int mask = 1;
                byte index = 0;
                do
                {
                    // CheckStateChanged fires only when the state actually changes. A box that
                    // already matches the device causes no write, while each box that flips sends
                    // its bit back through RLOUT_Changed.
                    if ((devStat & mask) != 0)
                    {
                        // Setting Checked raises CheckStateChanged, which goes through
                        // RLOUT_Changed and writes this same state back to the device with BitSet.
                        this.RLOUT[index].Checked = true;
                    }
                    else
                    {
                        // Unchecking a box that was checked also raises CheckStateChanged, so the
                        // device receives a 0 for that bit, which matches what it just reported.
                        this.RLOUT[index].Checked = false;
                    }
                    // The mask walks 1, 2, 4 … 128, one bit per output; index 0..7 keeps it inside
                    // the byte.
                    mask *= 2;
                    index++;
                }
                while (index <= 7);
                // Runs once right away so the labels show the state before the first timer tick.
                this.IoCheck();
                // 100 ms polling interval; each tick runs TUSBKRL_Chk and then IoCheck on the UI
                // thread.
                this.Timer1.Interval = 100;
                // The timer is enabled as the last step, after the checkbox sync and the first
                // IoCheck. The first tick, about 100 ms later, therefore finds DevId, RLOUT and
                // RLST all set.
                this.Timer1.Enabled = true;
            }
        }

        /// <summary>
        /// Collects the eight checkboxes and eight status labels into arrays indexed by output
        /// number 0..7, matching bit n of the device byte.
        /// </summary>
        private void KDIOForm_Load(object sender, EventArgs e)
        {
            // Position in the array is the output number, so boxArray[n] must be RLOUTn.
            // RLOUT_Changed, SetId and IoCheck all index by bit number and rely on this order.
            CheckBox[] boxArray = new CheckBox[8];
            boxArray[0] = this.RLOUT0;
            boxArray[1] = this.RLOUT1;
            boxArray[2] = this.RLOUT2;
            boxArray[3] = this.RLOUT3;
            boxArray[4] = this.RLOUT4;
            boxArray[5] = this.RLOUT5;
            boxArray[6] = this.RLOUT6;
            boxArray[7] = this.RLOUT7;
            // The array field is assigned only after all eight slots are filled, so no other code
            // sees a partially filled array.
            this.RLOUT = boxArray;
            Label[] labelArray = new Label[8];
            labelArray[0] = this.RLST0;
            labelArray[1] = this.RLST1;
            labelArray[2] = this.RLST2;
            labelArray[3] = this.RLST3;
            labelArray[4] = this.RLST4;
            labelArray[5] = this.RLST5;
            labelArray[6] = this.RLST6;
            labelArray[7] = this.RLST7;
            // Same order as RLOUT, so label n always shows bit n.
            this.RLST = labelArray;
        }

        /// <summary>
        /// Reads the device's output byte and writes On or Off into status label n for bit n. A
        /// failed read leaves the labels and the lamp as they were.
        /// </summary>
        private void IoCheck()
        {
            // Index is a short used only as the array position 0..7.
            short index = 0;
            byte devStat = 0;
            // Each call reads the device fresh. Nothing is cached between ticks, so the labels
            // follow outputs changed by any of the form's write paths.
            short readResult = TUSBKDIO.TUSBKRL_Read(this.DevId, ref devStat);
            if (readResult != 0)
            {
                // A failed read returns quietly, without TUSBKRL_ErrorDisp, unlike the click
                // handlers. Repeated failures on each 100 ms tick therefore produce no messages.
                return;
            }
            // For example, a byte of 0x06 writes Off to label 0, On to labels 1 and 2, and Off to
            // labels 3 to 7.
            int mask = 1;
            do
            {
                if ((devStat & mask) != 0)
                {
                    this.RLST[index].Text = "On";
                }
                else
                {
                    this.RLST[index].Text = "Off";
                }
                mask *= 2;
                index++;
            }
            while (index <= 7);
            // Only bit 0 drives a picture change, on RLLED1: image 1 when on, image 0 when off.
            if ((devStat & 1) != 0)
            {
                // Images[1] is the entry keyed "Bitmap2.bmp" in InitializeComponent. RLLED2 to
                // RLLED8 are never changed by this method and keep the images loaded from
                // resources.
                this.RLLED1.Image = this.ImageList1.Images[1];
            }
            else
            {
                // Images[0], keyed "Bitmap1.bmp", is shown for bit 0 off. If the list held fewer
                // than two images, the index above would throw.
                this.RLLED1.Image = this.ImageList1.Images[0];
            }
        }

        /// <summary>
        /// CH1 on the panel is output bit 0; CHn maps to bit n-1 throughout these handlers. With
        /// CheckBox1 (batch output) ticked, the request is only recorded in RLOFLG and the device
        /// is not touched; otherwise the bit is set at once.
        /// </summary>
        private void RLON1_Click(object sender, EventArgs e)
        {
            // Starts at 0 so the batch branch, which makes no device call, never triggers the
            // error display.
            short result = 0;
            // CheckBox1 is read at click time, so ticking or unticking it switches the mode per
            // click. RLOFLG keeps its bits across those switches.
            if (this.CheckBox1.Checked)
            {
                // OR sets only this channel's bit in the pending batch value; bit 0 here, value 1.
                this.RLOFLG |= 1;
            }
            else
            {
                // The second argument is the output number (0..7) and the third is the state, 1
                // for on and 0 for off, as in every handler below.
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 0, 1);
            }
            // Only a failed device call can reach the error display. The batch branch always
            // leaves result at 0.
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// Clears CH1 (bit 0) in the pending batch value, or switches output 0 off directly when
        /// batch output is not ticked.
        /// </summary>
        private void RLOFF1_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 0xfe keeps bits 1..7 and clears bit 0; since RLOFLG is an int, any bits above 7
                // are cleared too.
                this.RLOFLG &= 0xfe;
            }
            else
            {
                // Clears output 0 on the device at once. RLOFLG is left unchanged by direct
                // writes.
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 0, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH2, output bit 1 (value 2).
        /// </summary>
        private void RLON2_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // For example, CH1 ON and then CH2 ON in batch mode give RLOFLG = 1 | 2 = 3.
                this.RLOFLG |= 2;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 1, 1);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH2 off: 0xfd clears bit 1 only among the low eight bits.
        /// </summary>
        private void RLOFF2_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // Continuing the example, 3 & 0xfd = 1, so only CH1's bit stays pending.
                this.RLOFLG &= 0xfd;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 1, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH3, output bit 2 (value 4).
        /// </summary>
        private void RLON3_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 4 is binary 0000 0100, the third bit from the right.
                this.RLOFLG |= 4;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 2, 1);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH3 off: 0xfb clears bit 2.
        /// </summary>
        private void RLOFF3_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 0xfb is 1111 1011. From a pending value of 7, this gives 3.
                this.RLOFLG &= 0xfb;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 2, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH4, output bit 3 (value 8).
        /// </summary>
        private void RLON4_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // Pressing CH4 ON twice leaves RLOFLG the same, because OR is idempotent.
                this.RLOFLG |= 8;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 3, 1);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH4 off: 0xf7 clears bit 3. The button is named ROFF4, unlike the other OFF buttons, and
        /// its property setter wires this handler under that name.
        /// </summary>
        private void ROFF4_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 0xf7 is 1111 0111. Clearing an already clear bit is harmless, so repeated OFF
                // clicks change nothing.
                this.RLOFLG &= 0xf7;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 3, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH5, output bit 4 (value 16).
        /// </summary>
        private void RLON5_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 16 is bit 4, the CH5 row.
                this.RLOFLG |= 16;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 4, 1);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH5 off: 0xef clears bit 4.
        /// </summary>
        private void RLOFF5_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // For example, 0x1f & 0xef = 0x0f.
                this.RLOFLG &= 0xef;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 4, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH6, output bit 5 (value 32).
        /// </summary>
        private void RLON6_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 32 is bit 5.
                this.RLOFLG |= 32;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 5, 1);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH6 off: 0xdf clears bit 5.
        /// </summary>
        private void RLOFF6_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 0xdf is 1101 1111.
                this.RLOFLG &= 0xdf;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 5, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH7, output bit 6 (value 64).
        /// </summary>
        private void RLON7_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 64 is bit 6.
                this.RLOFLG |= 64;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 6, 1);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH7 off: 0xbf clears bit 6.
        /// </summary>
        private void RLOFF7_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 0xbf is 1011 1111.
                this.RLOFLG &= 0xbf;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 6, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH8, output bit 7 (value 128), the highest bit of the byte.
        /// </summary>
        private void RLON8_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 128 is the largest value ORed in. The OR values never exceed 0x80 and the AND
                // masks never exceed 0xff, so these handlers keep RLOFLG within 0..255.
                this.RLOFLG |= 128;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 7, 1);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// CH8 off: 0x7f clears bit 7.
        /// </summary>
        private void RLOFF8_Click(object sender, EventArgs e)
        {
            short result = 0;
            if (this.CheckBox1.Checked)
            {
                // 0x7f clears the top bit. Together with the other masks it keeps RLOFLG within
                // one byte.
                this.RLOFLG &= 0x7f;
            }
            else
            {
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, 7, 0);
            }
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// Batch output: writes the eight states recorded in RLOFLG to the device at once.
        /// </summary>
        private void Button1_Click(object sender, EventArgs e)
        {
            // The whole byte is replaced, so bits not set in RLOFLG are switched off. For example,
            // 0x85 leaves outputs 0, 2 and 7 on and all others off. The cast loses nothing because
            // RLOFLG stays within 0..255. The button works whether or not CheckBox1 is ticked.
            // RLOFLG is not cleared afterwards, so the next batch starts from the last pending
            // value, not from the device's state. The RLOUT checkboxes are not updated here; only
            // the status labels catch up on the next tick.
            short result = TUSBKDIO.TUSBKRL_Set(this.DevId, (byte)this.RLOFLG);
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// Writes one output straight to the device whenever its checkbox changes, whether by the
        /// user or by SetId. These writes never go through the batch value RLOFLG. Any state other
        /// than Unchecked, including Indeterminate, is sent as 1.
        /// </summary>
        private void RLOUT_Changed(int index)
        {
            // Assigned on both branches, so no default value is needed.
            short result;
            // Indeterminate counts as on here, so only a plain Unchecked sends 0.
            if (this.RLOUT[index].CheckState != CheckState.Unchecked)
            {
                // The index cast to byte is 0..7, because the eight wrappers below each pass a
                // fixed value.
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, (byte)index, 1);
            }
            else
            {
                // Only CheckState.Unchecked reaches this branch.
                result = TUSBKDIO.TUSBKRL_BitSet(this.DevId, (byte)index, 0);
            }
            // A failed write shows the error but leaves the checkbox as the user set it, so the
            // box and the device can disagree until SetId runs again.
            if (result != 0)
            {
                TUSBKDIO.TUSBKRL_ErrorDisp(result);
            }
        }

        /// <summary>
        /// Each wrapper fixes one output number. Renaming or reordering must keep the RLOUTn
        /// control, its handler and the argument n matched, or a box will switch the wrong output.
        /// </summary>
        private void RLOUT0_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(0);
        }

        private void RLOUT1_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(1);
        }

        private void RLOUT2_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(2);
        }

        private void RLOUT3_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(3);
        }

        private void RLOUT4_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(4);
        }

        private void RLOUT5_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(5);
        }

        private void RLOUT6_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(6);
        }

        private void RLOUT7_CheckStateChanged(object sender, EventArgs e)
        {
            this.RLOUT_Changed(7);
        }

        /// <summary>
        /// Each tick first asks the device whether it still responds. A nonzero result hides the
        /// form instead of closing it, so the form and its timer remain; otherwise the status
        /// labels are refreshed.
        /// </summary>
        private void Timer1_Tick(object sender, EventArgs e)
        {
            // TUSBKRL_Chk runs before any read on each tick, so IoCheck is reached only while the
            // check returns 0.
            if (TUSBKDIO.TUSBKRL_Chk(this.DevId) != 0)
            {
                // Hide leaves Timer1 running, so Chk keeps being called every 100 ms. If it later
                // returns 0, IoCheck resumes updating the labels, but the form stays hidden.
                this.Hide();
            }
            else
            {
                this.IoCheck();
            }
        }

        /// <summary>
        /// Plain properties like this one only store the control. They attach no handler, and the
        /// Synchronized setter makes the assignment under the form's lock.
        /// </summary>
        internal virtual GroupBox ID1
        {
            get
            {
                return this._ID1;
            }
            // Synchronized locks the form instance for the setter, so two assignments to the same
            // control property cannot interleave.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ID1 = value;
            }
        }

        internal virtual GroupBox GRP3
        {
            get
            {
                return this._GRP3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP3 = value;
            }
        }

        /// <summary>
        /// The PictureBox properties are public, unlike the internal ones, so code outside the
        /// assembly can reach the lamp pictures.
        /// </summary>
        public virtual PictureBox RLLED3
        {
            get
            {
                return this._RLLED3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED3 = value;
            }
        }

        internal virtual Button RLOFF3
        {
            get
            {
                return this._RLOFF3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Detach from the old button before replacing it, so a swapped control does not
                // keep calling this form's handler and a repeated assignment does not register the
                // handler twice.
                if (this._RLOFF3 != null)
                {
                    this._RLOFF3.Click -= new EventHandler(this.RLOFF3_Click);
                }
                this._RLOFF3 = value;
                if (this._RLOFF3 != null)
                {
                    this._RLOFF3.Click += new EventHandler(this.RLOFF3_Click);
                }
            }
        }

        internal virtual Button RLON3
        {
            get
            {
                return this._RLON3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON3 != null)
                {
                    this._RLON3.Click -= new EventHandler(this.RLON3_Click);
                }
                this._RLON3 = value;
                if (this._RLON3 != null)
                {
                    this._RLON3.Click += new EventHandler(this.RLON3_Click);
                }
            }
        }

        internal virtual GroupBox GRP2
        {
            get
            {
                return this._GRP2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP2 = value;
            }
        }

        internal virtual Button RLOFF2
        {
            get
            {
                return this._RLOFF2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOFF2 != null)
                {
                    this._RLOFF2.Click -= new EventHandler(this.RLOFF2_Click);
                }
                this._RLOFF2 = value;
                if (this._RLOFF2 != null)
                {
                    this._RLOFF2.Click += new EventHandler(this.RLOFF2_Click);
                }
            }
        }

        internal virtual Button RLON2
        {
            get
            {
                return this._RLON2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON2 != null)
                {
                    this._RLON2.Click -= new EventHandler(this.RLON2_Click);
                }
                this._RLON2 = value;
                if (this._RLON2 != null)
                {
                    this._RLON2.Click += new EventHandler(this.RLON2_Click);
                }
            }
        }

        internal virtual GroupBox GRP1
        {
            get
            {
                return this._GRP1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP1 = value;
            }
        }

        /// <summary>
        /// InitializeComponent's assignment through this setter is what connects RLOFF1_Click.
        /// Writing the _RLOFF1 field directly would leave the button without a handler.
        /// </summary>
        internal virtual Button RLOFF1
        {
            get
            {
                return this._RLOFF1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOFF1 != null)
                {
                    this._RLOFF1.Click -= new EventHandler(this.RLOFF1_Click);
                }
                this._RLOFF1 = value;
                if (this._RLOFF1 != null)
                {
                    this._RLOFF1.Click += new EventHandler(this.RLOFF1_Click);
                }
            }
        }

        internal virtual Button RLON1
        {
            get
            {
                return this._RLON1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON1 != null)
                {
                    this._RLON1.Click -= new EventHandler(this.RLON1_Click);
                }
                this._RLON1 = value;
                if (this._RLON1 != null)
                {
                    this._RLON1.Click += new EventHandler(this.RLON1_Click);
                }
            }
        }

        internal virtual GroupBox GRP8
        {
            get
            {
                return this._GRP8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP8 = value;
            }
        }

        public virtual PictureBox RLLED8
        {
            get
            {
                return this._RLLED8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED8 = value;
            }
        }

        internal virtual Button RLOFF8
        {
            get
            {
                return this._RLOFF8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOFF8 != null)
                {
                    this._RLOFF8.Click -= new EventHandler(this.RLOFF8_Click);
                }
                this._RLOFF8 = value;
                if (this._RLOFF8 != null)
                {
                    this._RLOFF8.Click += new EventHandler(this.RLOFF8_Click);
                }
            }
        }

        internal virtual Button RLON8
        {
            get
            {
                return this._RLON8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON8 != null)
                {
                    this._RLON8.Click -= new EventHandler(this.RLON8_Click);
                }
                this._RLON8 = value;
                if (this._RLON8 != null)
                {
                    this._RLON8.Click += new EventHandler(this.RLON8_Click);
                }
            }
        }

        internal virtual GroupBox GRP7
        {
            get
            {
                return this._GRP7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP7 = value;
            }
        }

        public virtual PictureBox RLLED7
        {
            get
            {
                return this._RLLED7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED7 = value;
            }
        }

        internal virtual Button RLOFF7
        {
            get
            {
                return this._RLOFF7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOFF7 != null)
                {
                    this._RLOFF7.Click -= new EventHandler(this.RLOFF7_Click);
                }
                this._RLOFF7 = value;
                if (this._RLOFF7 != null)
                {
                    this._RLOFF7.Click += new EventHandler(this.RLOFF7_Click);
                }
            }
        }

        internal virtual Button RLON7
        {
            get
            {
                return this._RLON7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON7 != null)
                {
                    this._RLON7.Click -= new EventHandler(this.RLON7_Click);
                }
                this._RLON7 = value;
                if (this._RLON7 != null)
                {
                    this._RLON7.Click += new EventHandler(this.RLON7_Click);
                }
            }
        }

        internal virtual GroupBox GRP6
        {
            get
            {
                return this._GRP6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP6 = value;
            }
        }

        public virtual PictureBox RLLED6
        {
            get
            {
                return this._RLLED6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED6 = value;
            }
        }

        internal virtual Button RLOFF6
        {
            get
            {
                return this._RLOFF6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOFF6 != null)
                {
                    this._RLOFF6.Click -= new EventHandler(this.RLOFF6_Click);
                }
                this._RLOFF6 = value;
                if (this._RLOFF6 != null)
                {
                    this._RLOFF6.Click += new EventHandler(this.RLOFF6_Click);
                }
            }
        }

        internal virtual Button RLON6
        {
            get
            {
                return this._RLON6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON6 != null)
                {
                    this._RLON6.Click -= new EventHandler(this.RLON6_Click);
                }
                this._RLON6 = value;
                if (this._RLON6 != null)
                {
                    this._RLON6.Click += new EventHandler(this.RLON6_Click);
                }
            }
        }

        internal virtual GroupBox GRP5
        {
            get
            {
                return this._GRP5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP5 = value;
            }
        }

        public virtual PictureBox RLLED5
        {
            get
            {
                return this._RLLED5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED5 = value;
            }
        }

        internal virtual Button RLOFF5
        {
            get
            {
                return this._RLOFF5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOFF5 != null)
                {
                    this._RLOFF5.Click -= new EventHandler(this.RLOFF5_Click);
                }
                this._RLOFF5 = value;
                if (this._RLOFF5 != null)
                {
                    this._RLOFF5.Click += new EventHandler(this.RLOFF5_Click);
                }
            }
        }

        internal virtual Button RLON5
        {
            get
            {
                return this._RLON5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON5 != null)
                {
                    this._RLON5.Click -= new EventHandler(this.RLON5_Click);
                }
                this._RLON5 = value;
                if (this._RLON5 != null)
                {
                    this._RLON5.Click += new EventHandler(this.RLON5_Click);
                }
            }
        }

        internal virtual GroupBox GRP4
        {
            get
            {
                return this._GRP4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GRP4 = value;
            }
        }

        public virtual PictureBox RLLED4
        {
            get
            {
                return this._RLLED4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED4 = value;
            }
        }

        internal virtual Button ROFF4
        {
            get
            {
                return this._ROFF4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._ROFF4 != null)
                {
                    this._ROFF4.Click -= new EventHandler(this.ROFF4_Click);
                }
                this._ROFF4 = value;
                if (this._ROFF4 != null)
                {
                    this._ROFF4.Click += new EventHandler(this.ROFF4_Click);
                }
            }
        }

        internal virtual Button RLON4
        {
            get
            {
                return this._RLON4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLON4 != null)
                {
                    this._RLON4.Click -= new EventHandler(this.RLON4_Click);
                }
                this._RLON4 = value;
                if (this._RLON4 != null)
                {
                    this._RLON4.Click += new EventHandler(this.RLON4_Click);
                }
            }
        }

        /// <summary>
        /// Button1 is the only control whose click sends RLOFLG to the device.
        /// </summary>
        internal virtual Button Button1
        {
            get
            {
                return this._Button1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Button1 != null)
                {
                    this._Button1.Click -= new EventHandler(this.Button1_Click);
                }
                this._Button1 = value;
                if (this._Button1 != null)
                {
                    this._Button1.Click += new EventHandler(this.Button1_Click);
                }
            }
        }

        /// <summary>
        /// No handler is attached. Its Checked value is only read inside the ON/OFF click handlers,
        /// which use it to choose between writing at once and editing RLOFLG.
        /// </summary>
        internal virtual CheckBox CheckBox1
        {
            get
            {
                return this._CheckBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._CheckBox1 = value;
            }
        }

        internal virtual CheckBox CheckBox2
        {
            get
            {
                return this._CheckBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._CheckBox2 = value;
            }
        }

        /// <summary>
        /// IoCheck selects images from this list by index 0 and 1. A replacement list must hold at
        /// least two images, with the on image at index 1.
        /// </summary>
        internal virtual ImageList ImageList1
        {
            get
            {
                return this._ImageList1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ImageList1 = value;
            }
        }

        public virtual PictureBox RLLED2
        {
            get
            {
                return this._RLLED2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED2 = value;
            }
        }

        /// <summary>
        /// RLLED1 is the only lamp that IoCheck changes. It has no image from resources, so it
        /// stays blank until the first successful IoCheck.
        /// </summary>
        public virtual PictureBox RLLED1
        {
            get
            {
                return this._RLLED1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLLED1 = value;
            }
        }

        internal virtual Label Label1
        {
            get
            {
                return this._Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }

        internal virtual Label Label2
        {
            get
            {
                return this._Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label2 = value;
            }
        }

        internal virtual Timer Timer1
        {
            get
            {
                return this._Timer1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same detach-then-attach pattern as the buttons; assigning a new Timer moves the
                // Tick handler to it, and assigning null leaves no handler attached.
                if (this._Timer1 != null)
                {
                    this._Timer1.Tick -= new EventHandler(this.Timer1_Tick);
                }
                this._Timer1 = value;
                if (this._Timer1 != null)
                {
                    this._Timer1.Tick += new EventHandler(this.Timer1_Tick);
                }
            }
        }

        /// <summary>
        /// The status labels have plain setters. Their text is written only through the RLST array
        /// in IoCheck.
        /// </summary>
        internal virtual Label RLST7
        {
            get
            {
                return this._RLST7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST7 = value;
            }
        }

        internal virtual Label RLST6
        {
            get
            {
                return this._RLST6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST6 = value;
            }
        }

        internal virtual Label RLST5
        {
            get
            {
                return this._RLST5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST5 = value;
            }
        }

        internal virtual Label RLST4
        {
            get
            {
                return this._RLST4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST4 = value;
            }
        }

        internal virtual Label RLST3
        {
            get
            {
                return this._RLST3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST3 = value;
            }
        }

        internal virtual Label RLST2
        {
            get
            {
                return this._RLST2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST2 = value;
            }
        }

        internal virtual Label RLST1
        {
            get
            {
                return this._RLST1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST1 = value;
            }
        }

        internal virtual Label RLST0
        {
            get
            {
                return this._RLST0;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._RLST0 = value;
            }
        }

        internal virtual CheckBox RLOUT7
        {
            get
            {
                return this._RLOUT7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Swapping the checkbox moves the CheckStateChanged handler to the new control, so
                // the output index in the handler keeps matching the control named RLOUT7.
                if (this._RLOUT7 != null)
                {
                    this._RLOUT7.CheckStateChanged -= new EventHandler(this.RLOUT7_CheckStateChanged);
                }
                this._RLOUT7 = value;
                if (this._RLOUT7 != null)
                {
                    this._RLOUT7.CheckStateChanged += new EventHandler(this.RLOUT7_CheckStateChanged);
                }
            }
        }

        internal virtual CheckBox RLOUT6
        {
            get
            {
                return this._RLOUT6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOUT6 != null)
                {
                    this._RLOUT6.CheckStateChanged -= new EventHandler(this.RLOUT6_CheckStateChanged);
                }
                this._RLOUT6 = value;
                if (this._RLOUT6 != null)
                {
                    this._RLOUT6.CheckStateChanged += new EventHandler(this.RLOUT6_CheckStateChanged);
                }
            }
        }

        internal virtual CheckBox RLOUT5
        {
            get
            {
                return this._RLOUT5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOUT5 != null)
                {
                    this._RLOUT5.CheckStateChanged -= new EventHandler(this.RLOUT5_CheckStateChanged);
                }
                this._RLOUT5 = value;
                if (this._RLOUT5 != null)
                {
                    this._RLOUT5.CheckStateChanged += new EventHandler(this.RLOUT5_CheckStateChanged);
                }
            }
        }

        internal virtual CheckBox RLOUT4
        {
            get
            {
                return this._RLOUT4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOUT4 != null)
                {
                    this._RLOUT4.CheckStateChanged -= new EventHandler(this.RLOUT4_CheckStateChanged);
                }
                this._RLOUT4 = value;
                if (this._RLOUT4 != null)
                {
                    this._RLOUT4.CheckStateChanged += new EventHandler(this.RLOUT4_CheckStateChanged);
                }
            }
        }

        internal virtual CheckBox RLOUT3
        {
            get
            {
                return this._RLOUT3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOUT3 != null)
                {
                    this._RLOUT3.CheckStateChanged -= new EventHandler(this.RLOUT3_CheckStateChanged);
                }
                this._RLOUT3 = value;
                if (this._RLOUT3 != null)
                {
                    this._RLOUT3.CheckStateChanged += new EventHandler(this.RLOUT3_CheckStateChanged);
                }
            }
        }

        internal virtual CheckBox RLOUT2
        {
            get
            {
                return this._RLOUT2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOUT2 != null)
                {
                    this._RLOUT2.CheckStateChanged -= new EventHandler(this.RLOUT2_CheckStateChanged);
                }
                this._RLOUT2 = value;
                if (this._RLOUT2 != null)
                {
                    this._RLOUT2.CheckStateChanged += new EventHandler(this.RLOUT2_CheckStateChanged);
                }
            }
        }

        internal virtual CheckBox RLOUT1
        {
            get
            {
                return this._RLOUT1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOUT1 != null)
                {
                    this._RLOUT1.CheckStateChanged -= new EventHandler(this.RLOUT1_CheckStateChanged);
                }
                this._RLOUT1 = value;
                if (this._RLOUT1 != null)
                {
                    this._RLOUT1.CheckStateChanged += new EventHandler(this.RLOUT1_CheckStateChanged);
                }
            }
        }

        internal virtual CheckBox RLOUT0
        {
            get
            {
                return this._RLOUT0;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RLOUT0 != null)
                {
                    this._RLOUT0.CheckStateChanged -= new EventHandler(this.RLOUT0_CheckStateChanged);
                }
                this._RLOUT0 = value;
                if (this._RLOUT0 != null)
                {
                    this._RLOUT0.CheckStateChanged += new EventHandler(this.RLOUT0_CheckStateChanged);
                }
            }
        }

        /// <summary>
        /// DevId is assigned only by SetId.
        /// </summary>
        private short DevId;
        private byte[] DOUTStatus;
        /// <summary>
        /// Pending batch output: bit n is the requested state of output n. Buttons update it only
        /// while CheckBox1 is ticked, and it starts at 0, meaning all off.
        /// </summary>
        private int RLOFLG;
        /// <summary>
        /// Index n is output n; filled in KDIOForm_Load, so it is null until the form has loaded.
        /// </summary>
        private CheckBox[] RLOUT;
        /// <summary>
        /// AccessedThroughProperty links the field to the property of that name. Code in the form
        /// should assign controls through the property, because only the property setters attach
        /// handlers.
        /// </summary>
        [AccessedThroughProperty("ID1")]
        private GroupBox _ID1;
        [AccessedThroughProperty("GRP3")]
        private GroupBox _GRP3;
        [AccessedThroughProperty("RLLED3")]
        private PictureBox _RLLED3;
        [AccessedThroughProperty("RLOFF3")]
        private Button _RLOFF3;
        [AccessedThroughProperty("RLON3")]
        private Button _RLON3;
        [AccessedThroughProperty("GRP2")]
        private GroupBox _GRP2;
        [AccessedThroughProperty("RLOFF2")]
        private Button _RLOFF2;
        [AccessedThroughProperty("RLON2")]
        private Button _RLON2;
        [AccessedThroughProperty("GRP1")]
        private GroupBox _GRP1;
        [AccessedThroughProperty("RLOFF1")]
        private Button _RLOFF1;
        [AccessedThroughProperty("RLON1")]
        private Button _RLON1;
        [AccessedThroughProperty("GRP8")]
        private GroupBox _GRP8;
        [AccessedThroughProperty("RLLED8")]
        private PictureBox _RLLED8;
        [AccessedThroughProperty("RLOFF8")]
        private Button _RLOFF8;
        [AccessedThroughProperty("RLON8")]
        private Button _RLON8;
        [AccessedThroughProperty("GRP7")]
        private GroupBox _GRP7;
        [AccessedThroughProperty("RLLED7")]
        private PictureBox _RLLED7;
        [AccessedThroughProperty("RLOFF7")]
        private Button _RLOFF7;
        [AccessedThroughProperty("RLON7")]
        private Button _RLON7;
        [AccessedThroughProperty("GRP6")]
        private GroupBox _GRP6;
        [AccessedThroughProperty("RLLED6")]
        private PictureBox _RLLED6;
        [AccessedThroughProperty("RLOFF6")]
        private Button _RLOFF6;
        [AccessedThroughProperty("RLON6")]
        private Button _RLON6;
        [AccessedThroughProperty("GRP5")]
        private GroupBox _GRP5;
        [AccessedThroughProperty("RLLED5")]
        private PictureBox _RLLED5;
        [AccessedThroughProperty("RLOFF5")]
        private Button _RLOFF5;
        [AccessedThroughProperty("RLON5")]
        private Button _RLON5;
        [AccessedThroughProperty("GRP4")]
        private GroupBox _GRP4;
        [AccessedThroughProperty("RLLED4")]
        private PictureBox _RLLED4;
        [AccessedThroughProperty("ROFF4")]
        private Button _ROFF4;
        [AccessedThroughProperty("RLON4")]
        private Button _RLON4;
        [AccessedThroughProperty("Button1")]
        private Button _Button1;
        [AccessedThroughProperty("CheckBox1")]
        private CheckBox _CheckBox1;
        [AccessedThroughProperty("CheckBox2")]
        private CheckBox _CheckBox2;
        [AccessedThroughProperty("ImageList1")]
        private ImageList _ImageList1;
        [AccessedThroughProperty("RLLED2")]
        private PictureBox _RLLED2;
        /// <summary>
        /// Like the other PictureBox fields, it has no event wiring, so only IoCheck changes it
        /// after construction.
        /// </summary>
        [AccessedThroughProperty("RLLED1")]
        private PictureBox _RLLED1;
        /// <summary>
        /// Status labels indexed like RLOUT, also filled in KDIOForm_Load.
        /// </summary>
        private Label[] RLST;
        /// <summary>
        /// Owns Timer1 and is disposed in Dispose.
        /// </summary>
        private System.ComponentModel.IContainer components;
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        [AccessedThroughProperty("Timer1")]
        private Timer _Timer1;
        [AccessedThroughProperty("RLST7")]
        private Label _RLST7;
        [AccessedThroughProperty("RLST6")]
        private Label _RLST6;
        [AccessedThroughProperty("RLST5")]
        private Label _RLST5;
        [AccessedThroughProperty("RLST4")]
        private Label _RLST4;
        [AccessedThroughProperty("RLST3")]
        private Label _RLST3;
        [AccessedThroughProperty("RLST2")]
        private Label _RLST2;
        [AccessedThroughProperty("RLST1")]
        private Label _RLST1;
        [AccessedThroughProperty("RLST0")]
        private Label _RLST0;
        [AccessedThroughProperty("RLOUT7")]
        private CheckBox _RLOUT7;
        [AccessedThroughProperty("RLOUT6")]
        private CheckBox _RLOUT6;
        [AccessedThroughProperty("RLOUT5")]
        private CheckBox _RLOUT5;
        [AccessedThroughProperty("RLOUT4")]
        private CheckBox _RLOUT4;
        [AccessedThroughProperty("RLOUT3")]
        private CheckBox _RLOUT3;
        [AccessedThroughProperty("RLOUT2")]
        private CheckBox _RLOUT2;
        [AccessedThroughProperty("RLOUT1")]
        private CheckBox _RLOUT1;
        [AccessedThroughProperty("RLOUT0")]
        private CheckBox _RLOUT0;
    }
}
