using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace SelvoTia
{
    [DesignerGenerated()]
    public class Seleção : Form
    {
        public Seleção()
        {
            InitializeComponent();
        }

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new ComponentResourceManager(typeof(Seleção));
            btn_login = new Button();
            PictureBox1 = new PictureBox();
            radioBAT = new RadioButton();
            radioINJECTOR = new RadioButton();
            radioYOUTUBE = new RadioButton();
            RadioConvertIMG = new RadioButton();
            cmbLANGUAGE = new ComboBox();
            Label1 = new Label();
            BackgroundWorker1 = new System.ComponentModel.BackgroundWorker();
            ((System.ComponentModel.ISupportInitialize)PictureBox1).BeginInit();
            SuspendLayout();
            // 
            // btn_login
            // 
            btn_login.FlatStyle = FlatStyle.Flat;
            btn_login.Font = new Font("Microsoft YaHei", 12.0f, FontStyle.Bold, GraphicsUnit.Point, 0);
            btn_login.ForeColor = Color.White;
            btn_login.Location = new Point(12, 210);
            btn_login.Name = "btn_login";
            btn_login.Size = new Size(362, 51);
            btn_login.TabIndex = 1;
            btn_login.Text = "GO";
            btn_login.UseVisualStyleBackColor = true;
            // 
            // PictureBox1
            // 
            PictureBox1.Image = (Image)resources.GetObject("PictureBox1.Image");
            PictureBox1.Location = new Point(-6, -3);
            PictureBox1.Name = "PictureBox1";
            PictureBox1.Size = new Size(394, 123);
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage;
            PictureBox1.TabIndex = 2;
            PictureBox1.TabStop = false;
            // 
            // radioBAT
            // 
            radioBAT.AutoSize = true;
            radioBAT.FlatStyle = FlatStyle.Flat;
            radioBAT.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
            radioBAT.Location = new Point(12, 155);
            radioBAT.Name = "radioBAT";
            radioBAT.Size = new Size(136, 20);
            radioBAT.TabIndex = 3;
            radioBAT.TabStop = true;
            radioBAT.Text = ".BAT CREATOR";
            radioBAT.UseVisualStyleBackColor = true;
            // 
            // radioINJECTOR
            // 
            radioINJECTOR.AutoSize = true;
            radioINJECTOR.FlatStyle = FlatStyle.Flat;
            radioINJECTOR.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
            radioINJECTOR.Location = new Point(12, 129);
            radioINJECTOR.Name = "radioINJECTOR";
            radioINJECTOR.Size = new Size(100, 20);
            radioINJECTOR.TabIndex = 0;
            radioINJECTOR.TabStop = true;
            radioINJECTOR.Text = "INJECTOR";
            radioINJECTOR.UseVisualStyleBackColor = true;
            // 
            // radioYOUTUBE
            // 
            radioYOUTUBE.AutoSize = true;
            radioYOUTUBE.FlatStyle = FlatStyle.Flat;
            radioYOUTUBE.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
            radioYOUTUBE.Location = new Point(12, 181);
            radioYOUTUBE.Name = "radioYOUTUBE";
            radioYOUTUBE.Size = new Size(199, 20);
            radioYOUTUBE.TabIndex = 4;
            radioYOUTUBE.TabStop = true;
            radioYOUTUBE.Text = "YOUTUBE DOWLOADER";
            radioYOUTUBE.UseVisualStyleBackColor = true;
            // 
            // RadioConvertIMG
            // 
            RadioConvertIMG.AutoSize = true;
            RadioConvertIMG.FlatStyle = FlatStyle.Flat;
            RadioConvertIMG.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
            RadioConvertIMG.Location = new Point(218, 129);
            RadioConvertIMG.Name = "RadioConvertIMG";
            RadioConvertIMG.Size = new Size(170, 20);
            RadioConvertIMG.TabIndex = 5;
            RadioConvertIMG.TabStop = true;
            RadioConvertIMG.Text = "IMAGE CONVERTER";
            RadioConvertIMG.UseVisualStyleBackColor = true;
            // 
            // cmbLANGUAGE
            // 
            cmbLANGUAGE.FormattingEnabled = true;
            cmbLANGUAGE.Items.AddRange(new object[] { "PT-BRASIL", "ING-INGLÊS" });
            cmbLANGUAGE.Location = new Point(253, 271);
            cmbLANGUAGE.Name = "cmbLANGUAGE";
            cmbLANGUAGE.Size = new Size(121, 21);
            cmbLANGUAGE.TabIndex = 6;
            // 
            // Label1
            // 
            Label1.AutoSize = true;
            Label1.FlatStyle = FlatStyle.Flat;
            Label1.Font = new Font("Microsoft YaHei", 12.0f, FontStyle.Bold, GraphicsUnit.Point, 0);
            Label1.Location = new Point(140, 271);
            Label1.Name = "Label1";
            Label1.Size = new Size(107, 22);
            Label1.TabIndex = 7;
            Label1.Text = "LANGUAGE:";
            // 
            // Seleção
            // 
            AutoScaleDimensions = new SizeF(6.0f, 13.0f);
            AutoScaleMode = AutoScaleMode.Font;
            BackColor = SystemColors.WindowFrame;
            ClientSize = new Size(386, 304);
            Controls.Add(Label1);
            Controls.Add(cmbLANGUAGE);
            Controls.Add(RadioConvertIMG);
            Controls.Add(radioYOUTUBE);
            Controls.Add(radioBAT);
            Controls.Add(PictureBox1);
            Controls.Add(btn_login);
            Controls.Add(radioINJECTOR);
            Name = "Seleção";
            ShowIcon = false;
            ((System.ComponentModel.ISupportInitialize)PictureBox1).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        private System.ComponentModel.IContainer components;
        private Button _btn_login;

        internal virtual Button btn_login
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_login;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                EventHandler EventHandler = btn_login_Click;
                if (_btn_login is object)
                {
                    _btn_login.Click -= EventHandler;
                }

                _btn_login = value;
                if (_btn_login is object)
                {
                    _btn_login.Click += EventHandler;
                }
            }
        }

        private PictureBox _PictureBox1;

        internal virtual PictureBox PictureBox1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _PictureBox1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _PictureBox1 = value;
            }
        }

        private RadioButton _radioBAT;

        internal virtual RadioButton radioBAT
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _radioBAT;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _radioBAT = value;
            }
        }

        private RadioButton _radioINJECTOR;

        internal virtual RadioButton radioINJECTOR
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _radioINJECTOR;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _radioINJECTOR = value;
            }
        }

        private RadioButton _radioYOUTUBE;

        internal virtual RadioButton radioYOUTUBE
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _radioYOUTUBE;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _radioYOUTUBE = value;
            }
        }

        private RadioButton _RadioConvertIMG;

        internal virtual RadioButton RadioConvertIMG
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _RadioConvertIMG;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _RadioConvertIMG = value;
            }
        }

        private ComboBox _cmbLANGUAGE;

        internal virtual ComboBox cmbLANGUAGE
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _cmbLANGUAGE;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _cmbLANGUAGE = value;
            }
        }

        private Label _Label1;

        internal virtual Label Label1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _Label1 = value;
            }
        }

        private System.ComponentModel.BackgroundWorker _BackgroundWorker1;

        internal virtual System.ComponentModel.BackgroundWorker BackgroundWorker1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _BackgroundWorker1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                _BackgroundWorker1 = value;
            }
        }

        private void btn_login_Click(object sender, EventArgs e)
        {
            if (Operators.CompareString(cmbLANGUAGE.Text, "", false) == 0)
            {
                Interaction.MsgBox("Select a language!", MsgBoxStyle.OkOnly, "ERROR!");
            }
            else
            {
                if (radioINJECTOR.Checked)
                {
                    My.MyProject.Forms.Injector.Show();
                    Hide();
                }

                if (radioBAT.Checked)
                {
                    My.MyProject.Forms.BATcreator.Show();
                    Hide();
                }

                if (radioYOUTUBE.Checked)
                {
                    Hide();
                    My.MyProject.Forms.youtube2.Show();
                }

                if (RadioConvertIMG.Checked)
                {
                    Hide();
                    My.MyProject.Forms.image_converter.Show();
                }
            }
        }
    }
}
