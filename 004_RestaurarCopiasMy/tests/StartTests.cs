/*
 * Checks that Main shows Form1 as the main form and returns once that form is closed by a timer.
 */
using System.Linq;
using System.Windows.Forms;
using RestaurarCopias.My;
using Xunit;

namespace RestaurarCopias.Tests
{
    public class StartTests
    {
        [Fact]
        public void MainShowsForm1AsMainFormAndEndsWhenItCloses()
        {
            Form1 shown = null;
            var timer = new Timer { Interval = 300 };
            timer.Tick += (s, e) =>
            {
                timer.Stop();
                shown = Application.OpenForms.OfType<Form1>().FirstOrDefault(f => f.Visible);
                shown?.Close();
            };
            timer.Start();

            // Blocks in the message loop where the timer ticks, and returns after Form1 closes,
            // because ShutdownStyle is AfterMainFormCloses.
            MyApplication.Main(new string[0]);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }
    }
}
