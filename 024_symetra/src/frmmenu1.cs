/*
 * Builds and runs a borderless, maximized menu form whose buttons either open other forms of the
 * program or start separate executables found under datateigi.Dname. On load it quits at once if
 * another process with the same name is already running. Otherwise it records the client size
 * before and after maximizing for datateigi.kakudai, checks drives, and fills labels with the
 * company path and name, the year value and the file version. Ten menu buttons share one click
 * handler, one focus handler and one blur handler, each of which branches on the sender's Name, so
 * the designer names must stay as they are. Pressing F3 while the first button has focus toggles
 * datateigi.menusentaku.menubangou, may write it back to a settings file, and closes the form.
 */
using Microsoft.Win32;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace symetra
{
    /// <summary>
    /// Designer-built form; state beyond its own controls is read from and written to the shared
    /// datateigi and nyusen members, and the forms it opens are default instances from
    /// My.MyProject.Forms.
    /// </summary>
    [DesignerGenerated()]
    public class frmmenu1 : Form
    {
        /// <summary>
        /// Container for non-control components; Dispose releases it only when it is not null.
        /// </summary>
        private IContainer components;
        /// <summary>
        /// Each backing field carries AccessedThroughProperty naming its wrapping property; for
        /// buttons, assign through the property and not the field, because only the property setter
        /// subscribes the event handlers.
        /// </summary>
        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("Button1")]
        private Button _Button1;
        [AccessedThroughProperty("Button10")]
        private Button _Button10;
        [AccessedThroughProperty("Button9")]
        private Button _Button9;
        [AccessedThroughProperty("Button8")]
        private Button _Button8;
        [AccessedThroughProperty("Button7")]
        private Button _Button7;
        [AccessedThroughProperty("Button6")]
        private Button _Button6;
        [AccessedThroughProperty("Button5")]
        private Button _Button5;
        [AccessedThroughProperty("Button4")]
        private Button _Button4;
        [AccessedThroughProperty("Button3")]
        private Button _Button3;
        [AccessedThroughProperty("Button2")]
        private Button _Button2;
        [AccessedThroughProperty("Label5")]
        private Label _Label5;
        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        [AccessedThroughProperty("Label4")]
        private Label _Label4;
        [AccessedThroughProperty("Button12")]
        private Button _Button12;
        [AccessedThroughProperty("Label6")]
        private Label _Label6;
        [AccessedThroughProperty("Button11")]
        private Button _Button11;
        [AccessedThroughProperty("Button13")]
        private Button _Button13;
        [AccessedThroughProperty("Panel3")]
        private Panel _Panel3;
        [AccessedThroughProperty("Label11")]
        private Label _Label11;
        [AccessedThroughProperty("Label10")]
        private Label _Label10;
        [AccessedThroughProperty("Button15")]
        private Button _Button15;
        [AccessedThroughProperty("Label7")]
        private Label _Label7;
        [AccessedThroughProperty("Label8")]
        private Label _Label8;
        [AccessedThroughProperty("Label9")]
        private Label _Label9;
        [AccessedThroughProperty("Button14")]
        private Button _Button14;

        /// <summary>
        /// Load is subscribed here, and InitializeComponent then assigns every control through its
        /// property, which is the step that wires the button handlers; the Load handler itself runs
        /// later, before the form is first displayed.
        /// </summary>
        public frmmenu1()
        {
            Load += frmmenu1_Load;
            InitializeComponent();
        }
        /// <summary>
        /// Components are released only on an explicit dispose (disposing true), and base.Dispose
        /// sits in finally so the form is still torn down if releasing the container throws.
        /// </summary>
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is not null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
        /// <summary>
        /// Creates every control, places all of them except the form itself inside Panel1, and
        /// nests the yellow notice panel Panel3 inside Panel1. Layout is suspended while properties
        /// are set and resumed at the end, so layout runs once rather than after each change.
        /// Panel3, Button13, Label3 and Label4 start hidden. The form has no border, no control box
        /// and no taskbar entry, and it starts centered before Load maximizes it. Each assignment
        /// goes through a property, so the button handlers are attached as the controls are
        /// created.
        /// </summary>
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            Panel1 = new Panel();
            Button14 = new Button();
            Panel3 = new Panel();
            Label11 = new Label();
            Label10 = new Label();
            Button15 = new Button();
            Label7 = new Label();
            Label8 = new Label();
            Label9 = new Label();
            Button13 = new Button();
            Button11 = new Button();
            Label6 = new Label();
            Button12 = new Button();
            Label5 = new Label();
            Label3 = new Label();
            Label4 = new Label();
            Button10 = new Button();
            Button9 = new Button();
            Button8 = new Button();
            Button7 = new Button();
            Button6 = new Button();
            Button5 = new Button();
            Button4 = new Button();
            Button3 = new Button();
            Button2 = new Button();
            Button1 = new Button();
            Label1 = new Label();
            Label2 = new Label();
            Panel1.SuspendLayout();
            Panel3.SuspendLayout();
            SuspendLayout();
            // 
            // Panel1
            // 
            Panel1.Controls.Add(Button14);
            Panel1.Controls.Add(Panel3);
            Panel1.Controls.Add(Button13);
            Panel1.Controls.Add(Button11);
            Panel1.Controls.Add(Label6);
            Panel1.Controls.Add(Button12);
            Panel1.Controls.Add(Label5);
            Panel1.Controls.Add(Label3);
            Panel1.Controls.Add(Label4);
            Panel1.Controls.Add(Button10);
            Panel1.Controls.Add(Button9);
            Panel1.Controls.Add(Button8);
            Panel1.Controls.Add(Button7);
            Panel1.Controls.Add(Button6);
            Panel1.Controls.Add(Button5);
            Panel1.Controls.Add(Button4);
            Panel1.Controls.Add(Button3);
            Panel1.Controls.Add(Button2);
            Panel1.Controls.Add(Button1);
            Panel1.Controls.Add(Label1);
            Panel1.Controls.Add(Label2);
            Panel1.Location = new Point(0, 0);
            Panel1.Name = "Panel1";
            Panel1.Size = new Size(721, 458);
            Panel1.TabIndex = 0;
            // 
            // Button14
            // 
            Button14.Location = new Point(604, 417);
            Button14.Name = "Button14";
            Button14.Size = new Size(52, 31);
            Button14.TabIndex = 31;
            Button14.Text = "表示";
            Button14.UseVisualStyleBackColor = true;
            // 
            // Panel3
            // 
            Panel3.BackColor = Color.Yellow;
            Panel3.BorderStyle = BorderStyle.FixedSingle;
            Panel3.Controls.Add(Label11);
            Panel3.Controls.Add(Label10);
            Panel3.Controls.Add(Button15);
            Panel3.Controls.Add(Label7);
            Panel3.Controls.Add(Label8);
            Panel3.Controls.Add(Label9);
            Panel3.Location = new Point(194, 202);
            Panel3.Name = "Panel3";
            Panel3.Size = new Size(272, 182);
            Panel3.TabIndex = 30;
            Panel3.Visible = false;
            // 
            // Label11
            // 
            Label11.Location = new Point(75, 126);
            Label11.Name = "Label11";
            Label11.Size = new Size(138, 19);
            Label11.TabIndex = 7;
            Label11.Text = "をしてください";
            Label11.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Label10
            // 
            Label10.Location = new Point(43, 104);
            Label10.Name = "Label10";
            Label10.Size = new Size(138, 19);
            Label10.TabIndex = 6;
            Label10.Text = "会社データの登録";
            Label10.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Button15
            // 
            Button15.BackColor = Color.FromArgb(128, 255, 255);
            Button15.Location = new Point(59, 152);
            Button15.Name = "Button15";
            Button15.Size = new Size(107, 25);
            Button15.TabIndex = 4;
            Button15.Text = "はい";
            Button15.UseVisualStyleBackColor = false;
            // 
            // Label7
            // 
            Label7.Location = new Point(28, 73);
            Label7.Name = "Label7";
            Label7.Size = new Size(138, 27);
            Label7.TabIndex = 3;
            Label7.Text = "データの変更か";
            Label7.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Label8
            // 
            Label8.Location = new Point(28, 43);
            Label8.Name = "Label8";
            Label8.Size = new Size(175, 30);
            Label8.TabIndex = 2;
            Label8.Text = "会社データが選択されていません";
            Label8.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Label9
            // 
            Label9.BackColor = Color.FromArgb(128, 255, 128);
            Label9.BorderStyle = BorderStyle.FixedSingle;
            Label9.Location = new Point(59, 13);
            Label9.Name = "Label9";
            Label9.Size = new Size(118, 30);
            Label9.TabIndex = 1;
            Label9.Text = "コメント";
            Label9.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Button13
            // 
            Button13.BackColor = Color.Red;
            Button13.Font = new Font("Microsoft Sans Serif", (float)20.25, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            Button13.ForeColor = Color.White;
            Button13.Location = new Point(574, 328);
            Button13.Name = "Button13";
            Button13.Size = new Size(144, 65);
            Button13.TabIndex = 29;
            Button13.TabStop = false;
            Button13.Text = "定額減税";
            Button13.UseVisualStyleBackColor = false;
            Button13.Visible = false;
            // 
            // Button11
            // 
            Button11.BackColor = Color.LemonChiffon;
            Button11.Font = new Font("Microsoft Sans Serif", (float)20.25, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            Button11.Location = new Point(310, 371);
            Button11.Name = "Button11";
            Button11.Size = new Size(346, 47);
            Button11.TabIndex = 27;
            Button11.Text = "終　　了";
            Button11.UseVisualStyleBackColor = false;
            // 
            // Label6
            // 
            Label6.BackColor = Color.FromArgb(192, 255, 255);
            Label6.BorderStyle = BorderStyle.FixedSingle;
            Label6.Location = new Point(279, 421);
            Label6.Name = "Label6";
            Label6.Size = new Size(319, 20);
            Label6.TabIndex = 26;
            Label6.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // Button12
            // 
            Button12.BackColor = Color.FromArgb(255, 255, 128);
            Button12.Location = new Point(520, 46);
            Button12.Name = "Button12";
            Button12.Size = new Size(136, 28);
            Button12.TabIndex = 12;
            Button12.Text = "データの変更";
            Button12.UseVisualStyleBackColor = false;
            // 
            // Label5
            // 
            Label5.BackColor = Color.White;
            Label5.BorderStyle = BorderStyle.Fixed3D;
            Label5.Font = new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(128)));
            Label5.Location = new Point(342, 103);
            Label5.Name = "Label5";
            Label5.Size = new Size(367, 26);
            Label5.TabIndex = 24;
            Label5.Text = "解説：矢印キー（→←）で移動しＥＮＴＥＲキー（又はクリック）";
            Label5.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Label3
            // 
            Label3.BackColor = Color.FromArgb(128, 255, 128);
            Label3.BorderStyle = BorderStyle.Fixed3D;
            Label3.Font = new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(128)));
            Label3.Location = new Point(25, 421);
            Label3.Name = "Label3";
            Label3.Size = new Size(239, 20);
            Label3.TabIndex = 23;
            Label3.Text = "利用期限：令和年月末まで";
            Label3.TextAlign = ContentAlignment.MiddleCenter;
            Label3.Visible = false;
            // 
            // Label4
            // 
            Label4.BackColor = Color.White;
            Label4.BorderStyle = BorderStyle.Fixed3D;
            Label4.Font = new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(128)));
            Label4.Location = new Point(453, 23);
            Label4.Name = "Label4";
            Label4.Size = new Size(224, 20);
            Label4.TabIndex = 22;
            Label4.Text = "更新：令和　年月日";
            Label4.TextAlign = ContentAlignment.MiddleCenter;
            Label4.Visible = false;
            // 
            // Button10
            // 
            Button10.BackColor = Color.LemonChiffon;
            Button10.Font = new Font("Microsoft Sans Serif", (float)12, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Button10.Location = new Point(43, 371);
            Button10.Name = "Button10";
            Button10.Size = new Size(261, 47);
            Button10.TabIndex = 9;
            Button10.Text = "⑦個人マイナンバー登録";
            Button10.UseVisualStyleBackColor = false;
            // 
            // Button9
            // 
            Button9.BackColor = Color.LemonChiffon;
            Button9.Font = new Font("Microsoft Sans Serif", (float)12, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Button9.Location = new Point(310, 318);
            Button9.Name = "Button9";
            Button9.Size = new Size(346, 47);
            Button9.TabIndex = 8;
            Button9.Text = "⑥給料データのバックアップ";
            Button9.UseVisualStyleBackColor = false;
            // 
            // Button8
            // 
            Button8.BackColor = Color.LemonChiffon;
            Button8.Font = new Font("Microsoft Sans Serif", (float)12, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Button8.Location = new Point(43, 318);
            Button8.Name = "Button8";
            Button8.Size = new Size(261, 47);
            Button8.TabIndex = 7;
            Button8.Text = "⑤その他";
            Button8.UseVisualStyleBackColor = false;
            // 
            // Button7
            // 
            Button7.BackColor = Color.LemonChiffon;
            Button7.Font = new Font("Microsoft Sans Serif", (float)9.75, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Button7.Location = new Point(310, 265);
            Button7.Name = "Button7";
            Button7.Size = new Size(346, 47);
            Button7.TabIndex = 6;
            Button7.Text = "④個人別・社会保険標準報酬月額の登録・変更";
            Button7.UseVisualStyleBackColor = false;
            // 
            // Button6
            // 
            Button6.BackColor = Color.LemonChiffon;
            Button6.Font = new Font("Microsoft Sans Serif", (float)11.25, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Button6.Location = new Point(43, 265);
            Button6.Name = "Button6";
            Button6.Size = new Size(261, 47);
            Button6.TabIndex = 5;
            Button6.Text = "③手当・控除名の登録・変更";
            Button6.UseVisualStyleBackColor = false;
            // 
            // Button5
            // 
            Button5.BackColor = Color.LemonChiffon;
            Button5.Font = new Font("Microsoft Sans Serif", (float)12, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Button5.Location = new Point(310, 212);
            Button5.Name = "Button5";
            Button5.Size = new Size(346, 47);
            Button5.TabIndex = 4;
            Button5.Text = "②個人基礎データ（登録・変更）";
            Button5.UseVisualStyleBackColor = false;
            // 
            // Button4
            // 
            Button4.BackColor = Color.LemonChiffon;
            Button4.Font = new Font("Microsoft Sans Serif", (float)12, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            Button4.Location = new Point(43, 212);
            Button4.Name = "Button4";
            Button4.Size = new Size(261, 47);
            Button4.TabIndex = 3;
            Button4.Text = "①会社データの登録・変更";
            Button4.UseVisualStyleBackColor = false;
            // 
            // Button3
            // 
            Button3.BackColor = Color.LemonChiffon;
            Button3.Font = new Font("Microsoft Sans Serif", (float)18, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            Button3.Location = new Point(464, 141);
            Button3.Name = "Button3";
            Button3.Size = new Size(192, 65);
            Button3.TabIndex = 2;
            Button3.Text = "3.年末調整";
            Button3.UseVisualStyleBackColor = false;
            // 
            // Button2
            // 
            Button2.BackColor = Color.LemonChiffon;
            Button2.Font = new Font("Microsoft Sans Serif", (float)18, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            Button2.Location = new Point(253, 141);
            Button2.Name = "Button2";
            Button2.Size = new Size(192, 65);
            Button2.TabIndex = 1;
            Button2.Text = "2.賞与計算";
            Button2.UseVisualStyleBackColor = false;
            // 
            // Button1
            // 
            Button1.BackColor = Color.LemonChiffon;
            Button1.Font = new Font("Microsoft Sans Serif", (float)18, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            Button1.Location = new Point(43, 141);
            Button1.Name = "Button1";
            Button1.Size = new Size(192, 65);
            Button1.TabIndex = 0;
            Button1.Text = "1.給料計算";
            Button1.UseVisualStyleBackColor = false;
            // 
            // Label1
            // 
            Label1.BackColor = Color.FromArgb(128, 255, 128);
            Label1.BorderStyle = BorderStyle.Fixed3D;
            Label1.Font = new Font("Microsoft Sans Serif", (float)15.75, FontStyle.Regular, GraphicsUnit.Point, ((byte)(128)));
            Label1.Location = new Point(102, 101);
            Label1.Name = "Label1";
            Label1.Size = new Size(223, 37);
            Label1.TabIndex = 10;
            Label1.Text = "令和年度";
            Label1.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // Label2
            // 
            Label2.BackColor = Color.Transparent;
            Label2.Font = new Font("Microsoft Sans Serif", (float)48, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            Label2.ForeColor = Color.Red;
            Label2.Location = new Point(147, 35);
            Label2.Name = "Label2";
            Label2.Size = new Size(319, 60);
            Label2.TabIndex = 9;
            Label2.Text = "給料計算";
            Label2.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // frmmenu1
            // 
            AutoScaleDimensions = new SizeF(6F, 12F);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(721, 487);
            ControlBox = false;
            Controls.Add(Panel1);
            FormBorderStyle = FormBorderStyle.None;
            Name = "frmmenu1";
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterScreen;
            Text = "frmmenu1";
            Panel1.ResumeLayout(false);
            Panel3.ResumeLayout(false);
            ResumeLayout(false);
        }

        /// <summary>
        /// Labels and panels have plain wrappers with no events; Synchronized makes each setter
        /// lock on the form instance while it runs.
        /// </summary>
        internal virtual Panel Panel1 { get { return _Panel1; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Panel1 = value; } }
        internal virtual Label Label2 { get { return _Label2; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label2 = value; } }
        internal virtual Label Label1 { get { return _Label1; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label1 = value; } }

        /// <summary>
        /// Button1 is the only button with a KeyDown handler, so F3 is handled only while Button1
        /// has focus; its click and focus handlers are shared with Button2 to Button10.
        /// </summary>
        internal virtual Button Button1
        {
            get
            {
                return _Button1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // New delegates are built on every set, yet removing them still detaches the
                // earlier ones, because delegates compare equal by target and method; assigning
                // the same button twice therefore leaves one subscription of each handler, not
                // two.
                KeyEventHandler KeyDownEventHandler = new KeyEventHandler(Button1_KeyDown);
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                // Handlers are taken off the old button before the field changes, so a replaced
                // button stops calling into this form; a null old or new value skips its half of
                // the swap.
                if (_Button1 is not null)
                {
                    _Button1.KeyDown -= KeyDownEventHandler;
                    _Button1.Click -= ClickEventHandler;
                    _Button1.LostFocus -= LostFocusEventHandler;
                    _Button1.GotFocus -= GotFocusEventHandler;
                }

                _Button1 = value;
                if (_Button1 is not null)
                {
                    _Button1.KeyDown += KeyDownEventHandler;
                    _Button1.Click += ClickEventHandler;
                    _Button1.LostFocus += LostFocusEventHandler;
                    _Button1.GotFocus += GotFocusEventHandler;
                }
            }
        }

        /// <summary>
        /// Button10 down to Button2 follow Button1's pattern without KeyDown; all of them use
        /// Button1_Click, Button1_GotFocus and Button1_LostFocus, which tell the buttons apart by
        /// Name.
        /// </summary>
        internal virtual Button Button10
        {
            get
            {
                return _Button10;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button10 is not null)
                {
                    _Button10.Click -= ClickEventHandler;
                    _Button10.LostFocus -= LostFocusEventHandler;
                    _Button10.GotFocus -= GotFocusEventHandler;
                }

                _Button10 = value;
                if (_Button10 is not null)
                {
                    _Button10.Click += ClickEventHandler;
                    _Button10.LostFocus += LostFocusEventHandler;
                    _Button10.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Button Button9
        {
            get
            {
                return _Button9;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button9 is not null)
                {
                    _Button9.Click -= ClickEventHandler;
                    _Button9.LostFocus -= LostFocusEventHandler;
                    _Button9.GotFocus -= GotFocusEventHandler;
                }

                _Button9 = value;
                if (_Button9 is not null)
                {
                    _Button9.Click += ClickEventHandler;
                    _Button9.LostFocus += LostFocusEventHandler;
                    _Button9.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Button Button8
        {
            get
            {
                return _Button8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button8 is not null)
                {
                    _Button8.Click -= ClickEventHandler;
                    _Button8.LostFocus -= LostFocusEventHandler;
                    _Button8.GotFocus -= GotFocusEventHandler;
                }

                _Button8 = value;
                if (_Button8 is not null)
                {
                    _Button8.Click += ClickEventHandler;
                    _Button8.LostFocus += LostFocusEventHandler;
                    _Button8.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Button Button7
        {
            get
            {
                return _Button7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button7 is not null)
                {
                    _Button7.Click -= ClickEventHandler;
                    _Button7.LostFocus -= LostFocusEventHandler;
                    _Button7.GotFocus -= GotFocusEventHandler;
                }

                _Button7 = value;
                if (_Button7 is not null)
                {
                    _Button7.Click += ClickEventHandler;
                    _Button7.LostFocus += LostFocusEventHandler;
                    _Button7.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Button Button6
        {
            get
            {
                return _Button6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button6 is not null)
                {
                    _Button6.Click -= ClickEventHandler;
                    _Button6.LostFocus -= LostFocusEventHandler;
                    _Button6.GotFocus -= GotFocusEventHandler;
                }

                _Button6 = value;
                if (_Button6 is not null)
                {
                    _Button6.Click += ClickEventHandler;
                    _Button6.LostFocus += LostFocusEventHandler;
                    _Button6.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Button Button5
        {
            get
            {
                return _Button5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button5 is not null)
                {
                    _Button5.Click -= ClickEventHandler;
                    _Button5.LostFocus -= LostFocusEventHandler;
                    _Button5.GotFocus -= GotFocusEventHandler;
                }

                _Button5 = value;
                if (_Button5 is not null)
                {
                    _Button5.Click += ClickEventHandler;
                    _Button5.LostFocus += LostFocusEventHandler;
                    _Button5.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Button Button4
        {
            get
            {
                return _Button4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button4 is not null)
                {
                    _Button4.Click -= ClickEventHandler;
                    _Button4.LostFocus -= LostFocusEventHandler;
                    _Button4.GotFocus -= GotFocusEventHandler;
                }

                _Button4 = value;
                if (_Button4 is not null)
                {
                    _Button4.Click += ClickEventHandler;
                    _Button4.LostFocus += LostFocusEventHandler;
                    _Button4.GotFocus += GotFocusEventHandler;
                }
            }
        }

        /// <summary>
        /// Button3, like Button5, Button6, Button7, Button9 and Button10, starts an external
        /// program when clicked rather than opening a form.
        /// </summary>
        internal virtual Button Button3
        {
            get
            {
                return _Button3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button3 is not null)
                {
                    _Button3.Click -= ClickEventHandler;
                    _Button3.LostFocus -= LostFocusEventHandler;
                    _Button3.GotFocus -= GotFocusEventHandler;
                }

                _Button3 = value;
                if (_Button3 is not null)
                {
                    _Button3.Click += ClickEventHandler;
                    _Button3.LostFocus += LostFocusEventHandler;
                    _Button3.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Button Button2
        {
            get
            {
                return _Button2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button1_Click);
                EventHandler LostFocusEventHandler = new EventHandler(Button1_LostFocus);
                EventHandler GotFocusEventHandler = new EventHandler(Button1_GotFocus);
                if (_Button2 is not null)
                {
                    _Button2.Click -= ClickEventHandler;
                    _Button2.LostFocus -= LostFocusEventHandler;
                    _Button2.GotFocus -= GotFocusEventHandler;
                }

                _Button2 = value;
                if (_Button2 is not null)
                {
                    _Button2.Click += ClickEventHandler;
                    _Button2.LostFocus += LostFocusEventHandler;
                    _Button2.GotFocus += GotFocusEventHandler;
                }
            }
        }

        internal virtual Label Label5 { get { return _Label5; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label5 = value; } }
        internal virtual Label Label3 { get { return _Label3; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label3 = value; } }
        internal virtual Label Label4 { get { return _Label4; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label4 = value; } }

        /// <summary>
        /// Button12 has its own click handler, which opens frmbasho; the setter uses the same
        /// detach-then-attach order as the menu buttons.
        /// </summary>
        internal virtual Button Button12
        {
            get
            {
                return _Button12;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button12_Click);
                if (_Button12 is not null)
                {
                    _Button12.Click -= ClickEventHandler;
                }

                _Button12 = value;
                if (_Button12 is not null)
                {
                    _Button12.Click += ClickEventHandler;
                }
            }
        }

        internal virtual Label Label6 { get { return _Label6; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label6 = value; } }

        /// <summary>
        /// Button11 has its own click handler, which closes and disposes this form.
        /// </summary>
        internal virtual Button Button11
        {
            get
            {
                return _Button11;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button11_Click);
                if (_Button11 is not null)
                {
                    _Button11.Click -= ClickEventHandler;
                }

                _Button11 = value;
                if (_Button11 is not null)
                {
                    _Button11.Click += ClickEventHandler;
                }
            }
        }

        /// <summary>
        /// Button13 is created hidden in InitializeComponent, so the user cannot click it until
        /// something makes it visible.
        /// </summary>
        internal virtual Button Button13
        {
            get
            {
                return _Button13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button13_Click);
                if (_Button13 is not null)
                {
                    _Button13.Click -= ClickEventHandler;
                }

                _Button13 = value;
                if (_Button13 is not null)
                {
                    _Button13.Click += ClickEventHandler;
                }
            }
        }

        internal virtual Panel Panel3 { get { return _Panel3; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Panel3 = value; } }
        internal virtual Label Label11 { get { return _Label11; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label11 = value; } }
        internal virtual Label Label10 { get { return _Label10; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label10 = value; } }

        /// <summary>
        /// Button15 lives inside Panel3, and its click only hides that panel again.
        /// </summary>
        internal virtual Button Button15
        {
            get
            {
                return _Button15;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button15_Click);
                if (_Button15 is not null)
                {
                    _Button15.Click -= ClickEventHandler;
                }

                _Button15 = value;
                if (_Button15 is not null)
                {
                    _Button15.Click += ClickEventHandler;
                }
            }
        }

        internal virtual Label Label7 { get { return _Label7; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label7 = value; } }
        internal virtual Label Label8 { get { return _Label8; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label8 = value; } }
        internal virtual Label Label9 { get { return _Label9; } [MethodImpl(MethodImplOptions.Synchronized)] set { _Label9 = value; } }

        /// <summary>
        /// Button14 re-runs the drive check and the company data load, then refreshes Label6.
        /// </summary>
        internal virtual Button Button14
        {
            get
            {
                return _Button14;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler ClickEventHandler = new EventHandler(Button14_Click);
                if (_Button14 is not null)
                {
                    _Button14.Click -= ClickEventHandler;
                }

                _Button14 = value;
                if (_Button14 is not null)
                {
                    _Button14.Click += ClickEventHandler;
                }
            }
        }

        /// <summary>
        /// Only F3 does anything here; every other key returns before any state changes.
        /// </summary>
        [MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
        private void Button1_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode != Keys.F3)
            {
                return;
            }
            // After the early return the key is always F3, so this toggle always runs: 0 becomes 1
            // and any other value becomes 0, so 1 gives 0 and 5 also gives 0.
            if (e.KeyCode == Keys.F3)
            {
                if (datateigi.menusentaku.menubangou == 0)
                {
                    datateigi.menusentaku.menubangou = 1;
                }
                else
                {
                    datateigi.menusentaku.menubangou = 0;
                }
            }

            string fname;
            // The settings path is datateigi.Fname joined to the file name with a backslash.
            fname = datateigi.Fname + @"\kyusettei.kyu";
            // When that directory exists, nothing is written in this method;
            // datateigi.ansyounyusen(2) is called only if the file is present, and a missing file
            // is passed over silently.
            if (Directory.Exists(datateigi.Fname))
            {
                if (File.Exists(fname))
                {
                    datateigi.ansyounyusen(2);
                }
            }
            else
            {
                // When the directory is missing a fixed path is tried instead; if that file is
                // also absent nothing is read or written, but the form still closes below.
                fname = " C:\\Ginkyuyo\\7kyuyo\\kyusettei.kyu";
                if (File.Exists(fname))
                {
                    // datateigi.datashoki(50) is called before the six values are read into
                    // datateigi.menusentaku.
                    datateigi.datashoki(50);
                    // Input reads comma-separated fields strictly in sequence, so these six reads
                    // must stay in the same order as the six Write calls below and as anything
                    // else that writes this file.
                    FileSystem.FileOpen(9, fname, OpenMode.Input);
                    FileSystem.Input(9, ref datateigi.menusentaku.passkakunin);
                    FileSystem.Input(9, ref datateigi.menusentaku.kyupass);
                    FileSystem.Input(9, ref datateigi.menusentaku.tansentaku);
                    FileSystem.Input(9, ref datateigi.menusentaku.menubangou);
                    FileSystem.Input(9, ref datateigi.menusentaku.henbangou);
                    FileSystem.Input(9, ref datateigi.menusentaku.verno);
                    FileSystem.FileClose(9);
                    // The read has just replaced the in-memory toggle made above, so the loaded
                    // value is toggled again here; a stored 0 is written back as 1, and a stored 1
                    // or 3 as 0.
                    if (e.KeyCode == Keys.F3)
                    {
                        if (datateigi.menusentaku.menubangou == 0)
                        {
                            datateigi.menusentaku.menubangou = 1;
                        }
                        else
                        {
                            datateigi.menusentaku.menubangou = 0;
                        }
                    }

                    // OpenMode.Output truncates the file, and Write emits the same six fields in
                    // the same order, comma-separated with strings quoted, so the Input calls
                    // above can read them back.
                    FileSystem.FileOpen(8, fname, OpenMode.Output);
                    FileSystem.Write(8, datateigi.menusentaku.passkakunin);
                    FileSystem.Write(8, datateigi.menusentaku.kyupass);
                    FileSystem.Write(8, datateigi.menusentaku.tansentaku);
                    FileSystem.Write(8, datateigi.menusentaku.menubangou);
                    FileSystem.Write(8, datateigi.menusentaku.henbangou);
                    FileSystem.Write(8, datateigi.menusentaku.verno);
                    FileSystem.FileClose(8);
                }
            }

            // The form is closed and disposed on every F3, whichever branch ran and whether or not
            // a file was found.
            Close();
            Dispose();
        }

        /// <summary>
        /// Runs once before the form is first shown; it either exits early on a second instance or
        /// sizes the form and fills the header labels.
        /// </summary>
        private void frmmenu1_Load(object sender, EventArgs e)
        {
            string Fname;
            string wnem;
            Size gosize;
            Size maesize;

            // 二重起動ﾁｪｯｸ
            Process[] dp;
            // GetProcessesByName always includes the current process, so the array holds at least
            // one entry.
            string thispname = Process.GetCurrentProcess().ProcessName;
            dp = Process.GetProcessesByName(thispname);
            // UBound returns the last index: with one running copy it is 0 and setup continues;
            // with two copies it is 1 and this one closes.
            if (Information.UBound(dp, 1) > 0)
            {
                // Return after Close and Dispose skips all the sizing and data loading below.
                Close();
                Dispose();
                return;
            }

            // 倍率設定
            maesize = ClientSize;
            // ClientSize is read before maximizing, so the mae pair holds the size the form had
            // when Load began.
            datateigi.maeheight = maesize.Height;
            datateigi.maewidth = maesize.Width;
            // Maximizing changes ClientSize at once, so the read below yields the screen-filling
            // size for the go pair.
            WindowState = FormWindowState.Maximized;

            gosize = ClientSize;
            datateigi.goheight = gosize.Height;
            datateigi.gowidth = gosize.Width;
            // The two size pairs must be stored before datateigi.kakudai is called, since it
            // receives both pairs together with this form.
            Height = datateigi.goheight;
            Width = datateigi.gowidth;
            // 倍率変換
            datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0);

            // 各ﾄﾞﾗｲﾌﾞﾁｪｯｸ
            datateigi.drvkakunin();

            // The folder path is read only after datateigi.drvkakunin has run.
            Fname = datateigi.Fname;

            // 会社ﾃﾞｰﾀ入線（会社名表示用）
            datateigi.kaidatanyusen(1);
            // Trim then Len of at least 1 treats an empty, all-space or null shogo as missing; for
            // example, Fname "D:\data" with shogo "  ABC " gives "D:\data\ABC", while "   " gives
            // the fallback text.
            if (Strings.Len(Strings.Trim(datateigi.kaidata.shogo)) >= 1)
            {
                Label6.Text = Fname + @"\" + Strings.Trim(datateigi.kaidata.shogo);
            }
            else
            {
                Label6.Text = Fname + @"\会社データありません";
            }

            wnem = datateigi.cdnen;
            // The cdnen value is placed between the fixed prefix and suffix with one space on each
            // side, without validation.
            Label1.Text = "令和 " + wnem + " 年度分";
            // The version comes from the file of the running assembly; Label4 is created hidden,
            // so this text appears only if the label is later made visible.
            FileVersionInfo FVI = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location);
            Label4.Text = "バージョン:" + FVI.FileVersion;
            // Asks for focus on Button1; once it has focus, Button1_GotFocus paints it red.
            Button1.Focus();
        }

        /// <summary>
        /// Paints the focused menu button red, choosing the field by the sender's Name; only
        /// Button1 to Button10 are subscribed, and each of them has a branch.
        /// </summary>
        private void Button1_GotFocus(object sender, EventArgs e)
        {
            Button button = (Button)sender;
            string buttonName = button.Name;
            // The null-coalescing makes a null name compare as an empty string, which matches no
            // branch.
            if ((buttonName ?? "") == "Button1")
            {
                Button1.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button2")
            {
                Button2.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button3")
            {
                Button3.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button4")
            {
                Button4.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button5")
            {
                Button5.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button6")
            {
                Button6.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button7")
            {
                Button7.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button8")
            {
                Button8.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button9")
            {
                Button9.BackColor = Color.Red;
            }
            else if ((buttonName ?? "") == "Button10")
            {
                Button10.BackColor = Color.Red;
            }
        }

        /// <summary>
        /// Restores LemonChiffon, the color InitializeComponent gives these buttons, so a menu
        /// button is red only while it holds focus.
        /// </summary>
        private void Button1_LostFocus(object sender, EventArgs e)
        {
            Button button = (Button)sender;
            string buttonName = button.Name;
            if ((buttonName ?? "") == "Button1")
            {
                Button1.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button2")
            {
                Button2.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button3")
            {
                Button3.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button4")
            {
                Button4.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button5")
            {
                Button5.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button6")
            {
                Button6.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button7")
            {
                Button7.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button8")
            {
                Button8.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button9")
            {
                Button9.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button10")
            {
                Button10.BackColor = Color.LemonChiffon;
            }
            else if ((buttonName ?? "") == "Button11")
            {
                Button11.BackColor = Color.LemonChiffon;
            }
        }

        /// <summary>
        /// Shared click handler for Button1 to Button10, which branches on the sender's Name. Four
        /// buttons open forms and the rest each set exPath to a program started below.
        /// </summary>
        private void Button1_Click(object sender, EventArgs e)
        {
            Button button = (Button)sender;
            string exPath = "";
            int pid;
            string buttonName = button.Name;
            if ((buttonName ?? "") == "Button1")
            {
                // Button1, Button2, Button4 and Button8 show default form instances modelessly, so
                // this menu stays open behind them.
                symetra.My.MyProject.Forms.frmmenu0_1.Show();
            }
            else if ((buttonName ?? "") == "Button2")
            {
                symetra.My.MyProject.Forms.frmmenu0_2.Show();
            }
            else if ((buttonName ?? "") == "Button3")
            {
                // Dname is joined to the program name as is, with no separator added.
                exPath = datateigi.Dname + @"Dnenmenu.exe";
            }
            else if ((buttonName ?? "") == "Button4")
            {
                symetra.My.MyProject.Forms.frmmenu0_3.Show();
            }
            else if ((buttonName ?? "") == "Button5")
            {
                exPath = datateigi.Dname + @"Bkisonyu.exe";
            }
            else if ((buttonName ?? "") == "Button6")
            {
                exPath = datateigi.Dname + @"Bkyukoumoku.exe";
            }
            else if ((buttonName ?? "") == "Button7")
            {
                exPath = datateigi.Dname + @"Akohyoujun.exe";
            }
            else if ((buttonName ?? "") == "Button8")
            {
                symetra.My.MyProject.Forms.frmmenu0_4.Show();
            }
            else if ((buttonName ?? "") == "Button9")
            {
                exPath = datateigi.Dname + @"Bakkukyu.exe";
            }
            else if ((buttonName ?? "") == "Button10")
            {
                exPath = datateigi.Dname + @"BmyNumtouroku.exe";
            }

            // The test uses the non-short-circuit |, so all four comparisons are made; only
            // Button3, Button5, Button6, Button7, Button9 and Button10 reach Shell, and each of
            // those has set exPath above.
            if (!((buttonName ?? "") == "Button1" | buttonName == "Button2" | buttonName == "Button4" | buttonName == "Button8"))
            {
                try
                {
                    // Shell with Wait false returns at once with the new process id; only
                    // FileNotFoundException is caught here, so any other failure from Shell
                    // propagates to the caller.
                    pid = Interaction.Shell(exPath, AppWinStyle.NormalFocus, false);
                }
                catch (FileNotFoundException ex)
                {
                    // SetProjectError and ClearProjectError keep the VB Err object in step with
                    // the catch while the error message is shown.
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show("起動ができません。", "エラー");
                    ProjectData.ClearProjectError();
                }
            }
        }

        /// <summary>
        /// Opens frmbasho modelessly as its default instance, leaving this menu open.
        /// </summary>
        private void Button12_Click(object sender, EventArgs e)
        {
            symetra.My.MyProject.Forms.frmbasho.Show();
        }

        /// <summary>
        /// Close is followed by Dispose, so the form is closed and its resources released.
        /// </summary>
        private void Button11_Click(object sender, EventArgs e)
        {
            Close();
            Dispose();
        }

        /// <summary>
        /// Starts Dgenzeimenu.exe from datateigi.Dname the same way Button1_Click starts its
        /// programs, with the same catch.
        /// </summary>
        private void Button13_Click(object sender, EventArgs e)
        {
            string exPath = "";
            exPath = datateigi.Dname + @"Dgenzeimenu.exe";
            try
            {
                int pid = Interaction.Shell(exPath, AppWinStyle.NormalFocus, false);
            }
            catch (FileNotFoundException ex)
            {
                ProjectData.SetProjectError(ex);
                MessageBox.Show("起動ができません。", "エラー");
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Panel3 starts hidden, and this click hides it again.
        /// </summary>
        private void Button15_Click(object sender, EventArgs e)
        {
            Panel3.Visible = false;
        }

        /// <summary>
        /// Refreshes the data shown on the menu: the drive check runs again and
        /// nyusen.datanyusen(0) is called before the company data is reloaded.
        /// </summary>
        private void Button14_Click(object sender, EventArgs e)
        {
            // ﾄﾞﾗｲﾌﾞ確認
            datateigi.drvkakunin();
            nyusen.datanyusen(0);
            string Fname = datateigi.Fname;

            // 会社ﾃﾞｰﾀ入線（会社名表示用）
            datateigi.kaidatanyusen(1);
            // This label logic repeats Load's word for word, so a change to one must be made in
            // both; a blank or null shogo again gives the fallback text.
            if (Strings.Len(Strings.Trim(datateigi.kaidata.shogo)) >= 1)
            {
                Label6.Text = Fname + @"\" + Strings.Trim(datateigi.kaidata.shogo);
            }
            else
            {
                Label6.Text = Fname + @"\会社データありません";
            }
        }
    }
}
