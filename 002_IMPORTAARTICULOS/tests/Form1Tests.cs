/*
 * Tests the IMPORTA_ARTICULOS form end to end against the SQLite files PRINTER.MDB and
 * ARTICULOS.SDF in the SERVIDOR folder, which Sql reads and seeds directly. Each test stages rows
 * in the IMPORTA_ARTICULOS table of PRINTER.MDB, clicks a button on the form, then reads the
 * results back from ARTICULOS. Modal message boxes would block a click, so Windows Forms timers
 * close them; the timers tick inside the message loops that keep running.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using IMPORTA_ARTICULOS;
using IMPORTA_ARTICULOS.My;
using Mono.Data.Sqlite;
using Xunit;

namespace ImportarArticulos.Tests
{
    public class Form1Tests
    {
        // |DataDirectory| of the program: the folder of the running code.
        private static readonly string Servidor = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SERVIDOR");

        /// <summary>
        /// Goes straight to SQLite rather than through the program, and binds each value to the
        /// next "?" in order. The adapter opens and closes the connection itself, and a statement
        /// that returns no rows gives an empty table.
        /// </summary>
        private static DataTable Sql(string database, string sql, params object[] values)
        {
            using (var connection = new SqliteConnection("Data Source=" + Path.Combine(Servidor, database)))
            using (var command = new SqliteCommand(sql, connection))
            {
                foreach (object value in values)
                {
                    command.Parameters.Add(new SqliteParameter { Value = value });
                }
                var table = new DataTable();
                new SqliteDataAdapter(command).Fill(table);
                return table;
            }
        }

        /// <summary>
        /// Takes the eight columns in the listed order, all as text, so a price such as "3,50" or
        /// an IVA of "x" reaches the program as typed.
        /// </summary>
        private static void Stage(params string[] row)
        {
            Sql("PRINTER.MDB", "INSERT INTO IMPORTA_ARTICULOS (EAN, REFERENCIA, NOMBRE, IVA, PRECIO, PLATAFORMA, STATUS, ACTIVO) VALUES (?,?,?,?,?,?,?,?)", row);
        }

        // Clicks "Iniciar Proceso", closing each message box; returns their texts.
        private static List<string> IniciarProceso(Form1 form)
        {
            var boxes = new List<string>();
            // A message box is modal, so PerformClick returns only after the box is closed. This
            // timer ticks inside the box's own message loop every 200 ms and reads its text from
            // the private msgbox_text field.
            var timer = new Timer { Interval = 200 };
            timer.Tick += (s, e) =>
            {
                foreach (Form box in Application.OpenForms.Cast<Form>().Where(f => f.GetType().Name == "MessageBoxForm").ToList())
                {
                    boxes.Add((string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box));
                    box.Close();
                }
            };
            timer.Start();
            form.Button2.PerformClick();
            timer.Stop();
            return boxes;
        }

        private static int Staged()
        {
            return Convert.ToInt32(Sql("PRINTER.MDB", "SELECT COUNT(*) FROM IMPORTA_ARTICULOS").Rows[0][0]);
        }

        [Fact]
        public void StartEmptiesStagingTable()
        {
            Stage("8410001", "REF1", "Uno", "21", "1", "1", "0", "S");
            Form1 shown = null;
            // Ticks once inside the loop that Main runs; Main can return only after the visible
            // main form is closed.
            var timer = new Timer { Interval = 300 };
            timer.Tick += (s, e) =>
            {
                timer.Stop();
                shown = Application.OpenForms.OfType<Form1>().FirstOrDefault(f => f.Visible);
                shown?.Close();
            };
            timer.Start();

            MyApplication.Main(new string[0]);

            Assert.NotNull(shown);
            // The row staged above is gone, so starting the program empties the staging table.
            Assert.Equal(0, Staged());
        }

        [Fact]
        public void AbrirTablaAccessOpensStagingTableOfPrinterMdb()
        {
            TextWriter console = Console.Out;
            var output = new StringWriter();
            // The Access stub prints what it is asked to open, so this output shows the table and
            // file requested.
            Console.SetOut(output);
            using (var form = new Form1())
            {
                form.Show();
                form.Button1.PerformClick();
            }
            Console.SetOut(console);

            Assert.Contains("table IMPORTA_ARTICULOS of " + Directory.GetCurrentDirectory() + "\\SERVIDOR\\PRINTER.mdb", output.ToString());
        }

        // Rows lacking EAN, or whose reference is already taken, are skipped without using up an id;
        // the non-numeric IVA of the fifth row ends the import there. The closing message tells of both.
        [Theory]
        [InlineData(0, 1)]
        [InlineData(41, 42)]
        public void IniciarProcesoImportsStagedRowsAfterHighestId(int highest, int first)
        {
            // Emptying ARTICULOS fixes the highest id: with no rows the first id is 1, and with
            // one row at 41 it is 42.
            Sql("ARTICULOS.SDF", "DELETE FROM ARTICULOS");
            if (highest > 0)
            {
                Sql("ARTICULOS.SDF", "INSERT INTO ARTICULOS (id, referencia) VALUES (?, 'OLD')", highest);
            }
            var form = new Form1();
            form.Show();
            Stage("8410001", "REF1", "Uno", "21", "3,50", "1", "0", "S");
            Stage("", "REF2", "Sin EAN", "21", "1", "1", "0", "S");
            Stage("8410003", "REF1", "Repetida", "21", "1", "1", "0", "S");
            Stage("8410004", "REF4", "Cuatro", "10", "2", "1", "0", "S");
            Stage("8410005", "REF5", "IVA mal", "x", "2", "1", "0", "S");
            Stage("8410006", "REF6", "Seis", "21", "2", "1", "0", "S");
            var boxes = IniciarProceso(form);

            // The second box is the closing message. It starts with the REF1 error from the
            // duplicate third row and then reports the stop at the fifth row.
            Assert.Equal(2, boxes.Count);
            Assert.StartsWith("Proceso Finalizado con Errores:\r\nREF1: ", boxes[1]);
            Assert.Contains("\r\nImportación detenida: ", boxes[1]);
            Assert.True(form.IsDisposed);
            var imported = Sql("ARTICULOS.SDF", "SELECT id, ean, referencia, iva, precio FROM ARTICULOS WHERE id >= ? ORDER BY id", first);
            // Only REF1 and REF4 are given ids, first and first + 1 (for example 42 and 43). The
            // staged "3,50" comes back as 3.50.
            Assert.Equal(
                new[] { first + " 8410001 REF1 21 3.50", (first + 1) + " 8410004 REF4 10 2" },
                imported.Rows.Cast<DataRow>().Select(r => string.Join(" ", r.ItemArray)));
        }

        // A database that can't be opened imports nothing, and the closing message says so.
        [Theory]
        [InlineData("PRINTER.MDB")]
        [InlineData("ARTICULOS.SDF")]
        public void IniciarProcesoSinBaseDeDatosNoDaElProcesoPorBueno(string database)
        {
            var form = new Form1();
            form.Show();
            // Moving the file away means it can't be opened; the finally block moves it back even
            // if the click throws.
            File.Move(Path.Combine(Servidor, database), Path.Combine(Servidor, "aparte"));
            List<string> boxes;
            try
            {
                boxes = IniciarProceso(form);
            }
            finally
            {
                File.Move(Path.Combine(Servidor, "aparte"), Path.Combine(Servidor, database));
            }

            Assert.StartsWith("Proceso Finalizado con Errores:", boxes[1]);
            Assert.True(form.IsDisposed);
        }
    }
}
