namespace AxPlimActiveExample
{
    using System;
    using System.Windows.Forms;
    using AxPlimActiveLib;

    /// <summary>
    /// Example: hosts the PlimActive control and shows in the caption what PlimusIsAppValid
    /// answers once PlimusInitSilent has run with the product id that Form1 uses.
    /// </summary>
    public class ExampleForm : Form
    {
        private AxPlimActive axPlimActive = new AxPlimActive();

        public ExampleForm()
        {
            this.Controls.Add(this.axPlimActive);
            this.Load += new EventHandler(this.ExampleForm_Load);
        }

        private void ExampleForm_Load(object sender, EventArgs e)
        {
            this.axPlimActive.PlimusInitSilent(21298);
            this.Text = "PlimusIsAppValid: " + this.axPlimActive.PlimusIsAppValid();
        }

        [STAThread]
        public static void Main()
        {
            Application.Run(new ExampleForm());
        }
    }
}
