/*
 * Solves a quadratic equation in a small Windows Forms window. Clicking Calculate reads the
 * coefficients a, b and c from three text boxes and computes both roots with the quadratic
 * formula. It then writes the roots into two output boxes. InitializeComponent creates every
 * control and assigns each one through its property, and assigning Button1 is what subscribes
 * Button1_Click_1 to the button's Click event. If any input fails to convert, a message box
 * appears and the output boxes keep their earlier text.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace Quadratic_Formula_Calculator
{
    /// <summary>
    /// The form keeps no calculation state of its own, so each click reads all three inputs again
    /// from the text boxes.
    /// </summary>
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class Form1 : System.Windows.Forms.Form
    {
        [System.Diagnostics.DebuggerNonUserCode()]
        public Form1() : base()
        {
            // The lock stops two forms being built at once from changing the shared static list at
            // the same time.
            lock (__ENCList)
            {
                // A WeakReference records the form without keeping it from being garbage
                // collected.
                __ENCList.Add(new System.WeakReference(this));
            }
            // This call must come last, because it creates every control and, by setting Button1,
            // attaches the click handler.
            InitializeComponent();
        }

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The try/finally makes base.Dispose run even if disposing the component container
            // throws.
            try
            {
                // Container components are disposed only on an explicit dispose and only when the
                // container exists.
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            Button1 = new Button();
            Label1 = new Label();
            TextBox1 = new TextBox();
            TextBox2 = new TextBox();
            Label2 = new Label();
            Label3 = new Label();
            TextBox3 = new TextBox();
            Label4 = new Label();
            Label5 = new Label();
            TextBox4 = new TextBox();
            TextBox5 = new TextBox();
            Label6 = new Label();
            PictureBox1 = new PictureBox();
            Label7 = new Label();
            ((System.ComponentModel.ISupportInitialize)PictureBox1).BeginInit();
            SuspendLayout();
            // 
            // Button1
            // 
            Button1.Location = new Point(12, 399);
            Button1.Name = "Button1";
            Button1.Size = new Size(403, 23);
            Button1.TabIndex = 0;
            Button1.Text = "Calculate";
            Button1.UseVisualStyleBackColor = true;
            // 
            // Label1
            // 
            Label1.AutoSize = true;
            Label1.Location = new Point(12, 175);
            Label1.Name = "Label1";
            Label1.Size = new Size(22, 13);
            Label1.TabIndex = 1;
            Label1.Text = "a =";
            // 
            // TextBox1
            // 
            TextBox1.Location = new Point(40, 175);
            TextBox1.Name = "TextBox1";
            TextBox1.Size = new Size(363, 20);
            TextBox1.TabIndex = 2;
            // 
            // TextBox2
            // 
            TextBox2.Location = new Point(40, 232);
            TextBox2.Name = "TextBox2";
            TextBox2.Size = new Size(363, 20);
            TextBox2.TabIndex = 3;
            // 
            // Label2
            // 
            Label2.AutoSize = true;
            Label2.Location = new Point(12, 235);
            Label2.Name = "Label2";
            Label2.Size = new Size(22, 13);
            Label2.TabIndex = 4;
            Label2.Text = "b =";
            // 
            // Label3
            // 
            Label3.AutoSize = true;
            Label3.Location = new Point(12, 295);
            Label3.Name = "Label3";
            Label3.Size = new Size(22, 13);
            Label3.TabIndex = 5;
            Label3.Text = "c =";
            // 
            // TextBox3
            // 
            TextBox3.Location = new Point(40, 292);
            TextBox3.Name = "TextBox3";
            TextBox3.Size = new Size(363, 20);
            TextBox3.TabIndex = 6;
            // 
            // Label4
            // 
            Label4.AutoSize = true;
            Label4.Location = new Point(12, 364);
            Label4.Name = "Label4";
            Label4.Size = new Size(21, 13);
            Label4.TabIndex = 7;
            Label4.Text = "x =";
            // 
            // Label5
            // 
            Label5.AutoSize = true;
            Label5.Location = new Point(213, 364);
            Label5.Name = "Label5";
            Label5.Size = new Size(21, 13);
            Label5.TabIndex = 8;
            Label5.Text = "x =";
            // 
            // TextBox4
            // 
            TextBox4.Location = new Point(40, 364);
            TextBox4.Name = "TextBox4";
            TextBox4.Size = new Size(154, 20);
            TextBox4.TabIndex = 9;
            // 
            // TextBox5
            // 
            TextBox5.Location = new Point(254, 363);
            TextBox5.Name = "TextBox5";
            TextBox5.Size = new Size(149, 20);
            TextBox5.TabIndex = 10;
            // 
            // Label6
            // 
            Label6.AutoSize = true;
            Label6.Location = new Point(87, 19);
            Label6.Name = "Label6";
            Label6.Size = new Size(225, 65);
            Label6.TabIndex = 11;
            Label6.Text = "Input the a, the b and the c value.\r\nIn order to get the two x values.\r\n\r\nIf the two x values are imaginary numbers then\r\nthe values are NaN.";
            Label6.TextAlign = ContentAlignment.TopCenter;
            // 
            // PictureBox1
            // 
            PictureBox1.Image = Quadratic_Formula_Calculator.My.Resources.Resources.QuadraticFormula1;
            PictureBox1.Location = new Point(135, 87);
            PictureBox1.Name = "PictureBox1";
            PictureBox1.Size = new Size(126, 50);
            PictureBox1.TabIndex = 12;
            PictureBox1.TabStop = false;
            // 
            // Label7
            // 
            Label7.AutoSize = true;
            Label7.Location = new Point(87, 105);
            Label7.Name = "Label7";
            Label7.Size = new Size(47, 13);
            Label7.TabIndex = 13;
            Label7.Text = "Formula:";
            // 
            // Form1
            // 
            AutoScaleDimensions = new SizeF(6.0F, 13.0F);
            AutoScaleMode = AutoScaleMode.Font;
            BackColor = Color.White;
            ClientSize = new Size(427, 434);
            Controls.Add(Label7);
            Controls.Add(PictureBox1);
            Controls.Add(Label6);
            Controls.Add(TextBox5);
            Controls.Add(TextBox4);
            Controls.Add(Label5);
            Controls.Add(Label4);
            Controls.Add(TextBox3);
            Controls.Add(Label3);
            Controls.Add(Label2);
            Controls.Add(TextBox2);
            Controls.Add(TextBox1);
            Controls.Add(Label1);
            Controls.Add(Button1);
            ForeColor = Color.Red;
            Name = "Form1";
            Text = "Quadratic Formula Calculator";
            ((System.ComponentModel.ISupportInitialize)PictureBox1).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        /// <summary>
        /// Setting this property also moves the Click subscription from the previous button to the
        /// new one.
        /// </summary>
        internal virtual Button Button1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button1;
            }
            // Synchronized locks on the form instance, so two concurrent sets cannot interleave
            // the unsubscribe and subscribe steps.
            [MethodImpl(MethodImplOptions.Synchronized)]
            [System.Diagnostics.DebuggerNonUserCode()]
            set
            {
                // Delegates made from the same method on the same instance compare equal, so the
                // -= below removes the subscription added by an earlier set.
                EventHandler handler = Button1_Click_1;
                if (_Button1 != null)
                {
                    // Without this step, a replaced button would still call the handler when
                    // clicked.
                    _Button1.Click -= handler;
                }

                _Button1 = value;
                // Assigning null is allowed and simply leaves no button subscribed.
                if (_Button1 != null)
                {
                    _Button1.Click += handler;
                }
            }
        }

        internal virtual Label Label1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        /// <summary>
        /// TextBox1 holds a, TextBox2 holds b and TextBox3 holds c, and all three are read only in
        /// Button1_Click_1.
        /// </summary>
        internal virtual TextBox TextBox1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TextBox1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TextBox1 = value;
            }
        }

        internal virtual TextBox TextBox2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TextBox2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TextBox2 = value;
            }
        }

        internal virtual Label Label2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        internal virtual Label Label3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label3;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        internal virtual TextBox TextBox3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TextBox3;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TextBox3 = value;
            }
        }

        internal virtual Label Label4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label4;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        internal virtual Label Label5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label5;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }

        /// <summary>
        /// TextBox4 receives the root that adds the square root, and TextBox5 receives the one that
        /// subtracts it.
        /// </summary>
        internal virtual TextBox TextBox4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TextBox4;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TextBox4 = value;
            }
        }

        internal virtual TextBox TextBox5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TextBox5;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TextBox5 = value;
            }
        }

        internal virtual Label Label6
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label6;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label6 = value;
            }
        }

        internal virtual PictureBox PictureBox1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _PictureBox1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox1 = value;
            }
        }

        internal virtual Label Label7
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label7;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label7 = value;
            }
        }

        /// <summary>
        /// These fields are written only through their properties, which is how Button1's handler
        /// stays attached.
        /// </summary>
        private Button _Button1;

        private Label _Label1;

        private TextBox _TextBox1;

        private TextBox _TextBox2;

        private Label _Label2;

        private Label _Label3;

        private TextBox _TextBox3;

        private Label _Label4;

        private Label _Label5;

        private TextBox _TextBox4;

        private TextBox _TextBox5;

        private Label _Label6;

        private PictureBox _PictureBox1;

        private Label _Label7;

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Being static, this list is shared by all Form1 instances, and the code here only ever
        /// adds entries to it.
        /// </summary>
        private static System.Collections.Generic.List<WeakReference> __ENCList = new System.Collections.Generic.List<WeakReference>();
        /// <summary>
        /// The work runs in three steps: parse all inputs, compute both roots, then write both
        /// outputs.
        /// </summary>
        private void Button1_Click_1(object sender, EventArgs e)
        {
            // The inputs are stored as float, but the formula is evaluated in double through Math
            // and then narrowed back to float.
            float a, b, c;
            // All three values are parsed before anything is written, so one bad entry leaves both
            // output boxes unchanged.
            try
            {
                a = Conversions.ToSingle(TextBox1.Text);
                b = Conversions.ToSingle(TextBox2.Text);
                c = Conversions.ToSingle(TextBox3.Text);
            }
            catch (InvalidCastException)
            {
                MessageBox.Show("Please enter a number for a, b and c.", "Quadratic Formula Calculator");
                // The handler returns here, so no roots are computed from partly parsed input.
                return;
            }
            // Conversions.ToSingle throws on text that is not a number, including an empty box,
            // and the catch above reports it. A negative discriminant makes Math.Sqrt return NaN, so
            // both roots show NaN as the form's label says. Example: a=1, b=-3, c=2 gives
            // sqrt(9-8)=1, so x1=(3+1)/2=2 and x2=(3-1)/2=1.
            float x1 = (float)((-b + Math.Sqrt(Math.Pow(b, 2) - 4 * a * c)) / (2 * a));
            // When a is zero the divisor is zero, and double division gives NaN or an infinity
            // rather than throwing; for example a=0, b=2, c=1 makes x1 = (−2+2)/0 = NaN and x2 =
            // (−2−2)/0 = −Infinity.
            float x2 = (float)((-b - Math.Sqrt(Math.Pow(b, 2) - 4 * a * c)) / (2 * a));
            // No check comes before these writes, so NaN and infinite roots are shown as text just
            // like ordinary numbers.
            TextBox4.Text = Conversions.ToString(x1);
            TextBox5.Text = Conversions.ToString(x2);
        }
    }
}
