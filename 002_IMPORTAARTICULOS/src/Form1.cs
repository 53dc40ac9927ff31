/*
 * Moves article rows from an Access staging table into the ARTICULOS table of an SQL Server
 * Compact file. Loading the form empties the staging table, Button1 opens it in Access for the
 * user to paste rows, and Button2 runs the import. The import runs busca_lastrow first, to set
 * LASTROW from the highest existing id, then importa_access, which reads each staging row and
 * hands it to insert_row. Every failure is appended to ERRORES, and the final message box shows
 * them.
 */
using System;
using System.Data;
using System.Data.OleDb;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace IMPORTA_ARTICULOS
{
    public partial class Form1
    {
        /// <summary>
        /// Next id to give a new article: busca_lastrow sets it to MAX(id)+1, and insert_row adds
        /// one only after a successful insert, so a failed row uses no id. Example: MAX(id)=41
        /// gives the first row 42 and the next 43.
        /// </summary>
        private int LASTROW;
        // What failed during the import; the closing message shows it in place of the success text.
        private string ERRORES = "";

        /// <summary>
        /// Empties the staging table at each start, so rows pasted in an earlier session are not
        /// imported again.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            borra();
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            try
            {
                // Declare objects.
                Microsoft.Office.Interop.Access.Application objAccess = new Microsoft.Office.Interop.Access.Application();
                string strDBPath;

                // Make Access visible and open a database.
                objAccess.Visible = true;
                // The database is found from the current working directory here, while the OLE DB
                // connections use |DataDirectory|; the import reads the pasted rows only if both
                // point at the same SERVIDOR folder.
                strDBPath = Directory.GetCurrentDirectory() + "\\SERVIDOR\\PRINTER.mdb";
                objAccess.OpenCurrentDatabase(strDBPath, false, "");
                objAccess.DoCmd.OpenTable("IMPORTA_ARTICULOS", Microsoft.Office.Interop.Access.AcView.acViewNormal, Microsoft.Office.Interop.Access.AcOpenDataMode.acEdit);

                // Sends this form behind other windows, so the Access window stays in front for
                // pasting.
                SendToBack();
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("No se ha podido abrir la Tabla Access: " + ex.Message, MsgBoxStyle.OkOnly, "Atención");
            }
        }

        private void borra()
        {
            OleDbCommand MyCommand;
            string ConnectionString = "";
            MyCommand = new OleDbCommand();
            OleDbConnection MyConnection = new OleDbConnection();
            string Query = "";
            ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\\SERVIDOR\\PRINTER.MDB;Persist Security Info=True;";
            MyConnection.ConnectionString = ConnectionString;
            MyCommand.Connection = MyConnection;
            // Any failure here, such as a missing or locked file, is ignored and the form still
            // opens.
            try
            {
                MyConnection.Open();
                Query = "DELETE * FROM IMPORTA_ARTICULOS";
                MyCommand.CommandText = Query;
                MyCommand.ExecuteNonQuery();
            }
            catch (Exception)
            {
            }
            MyConnection.Close();
        }

        private void importa_access()
        {
            OleDbCommand MyCommand;
            string ConnectionString = "";
            MyCommand = new OleDbCommand();
            OleDbConnection MyConnection = new OleDbConnection();
            string Query = "";
            ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\\SERVIDOR\\PRINTER.MDB;Persist Security Info=True;";
            MyConnection.ConnectionString = ConnectionString;
            MyCommand.Connection = MyConnection;
            try
            {
                MyConnection.Open();
                Query = "SELECT * FROM IMPORTA_ARTICULOS";

                OleDbDataAdapter da;

                DataSet ds = new DataSet();
                ds.Clear();
                da = new OleDbDataAdapter(Query, MyConnection);
                da.Fill(ds, "CABECERAENTRADA");
                try
                {
                    foreach (DataRow item in ds.Tables["CABECERAENTRADA"].Rows)
                    {
                        string ean = "";
                        string referencia = "";
                        string Nombre = "";
                        int IVA = 0;
                        string Precio = "0";
                        int status = 0;
                        int plataform = 0;
                        string activo = "";
                        // Columns are read by position, and index 0 is not read: 1 EAN, 2
                        // reference, 3 name, 4 IVA, 5 price, 6 platform, 7 status, 8 active.
                        // Reordering the Access table's columns shifts these values.
                        ean = item[1].ToString();
                        referencia = item[2].ToString();
                        Nombre = item[3].ToString();
                        // A non-numeric IVA, platform or status throws here and the outer catch
                        // ends the whole loop, so later rows are not imported; the closing message
                        // tells of it.
                        IVA = Conversions.ToInteger(item[4].ToString());
                        Precio = item[5].ToString();
                        // Decimal commas become dots, for example "12,50" becomes "12.50"; the
                        // price stays a string.
                        Precio = Strings.Replace(Precio, ",", ".", 1, -1, CompareMethod.Binary);
                        plataform = Conversions.ToInteger(item[6].ToString());
                        status = Conversions.ToInteger(item[7].ToString());
                        activo = item[8].ToString();

                        // Rows with an empty EAN or reference are skipped without any entry in
                        // ERRORES.
                        if (ean != "" & referencia != "")
                        {
                            insert_row(ean, referencia, Nombre, IVA, Precio, plataform, status, activo);
                        }
                    }
                }
                catch (Exception ex)
                {
                    // Reached when a row fails to convert. Rows inserted before it stay in
                    // ARTICULOS.
                    ERRORES = ERRORES + "Importación detenida: " + ex.Message + "\r\n";
                }
            }
            catch (Exception ex)
            {
                // Covers failures to open the Access file or read the staging table, in which case
                // nothing is imported.
                ERRORES = ERRORES + ex.Message + "\r\n";
            }
            MyConnection.Close();
        }

        private void insert_row(string ean, string referencia, string nombre, int iva, string precio, int plataform, int status, string activo)
        {
            OleDbCommand MyCommand;
            string ConnectionString = "";
            MyCommand = new OleDbCommand();
            OleDbConnection MyConnection = new OleDbConnection();
            string Query = "";
            ConnectionString = "Provider=Microsoft.SQLSERVER.CE.OLEDB.3.5;Data Source=|DataDirectory|\\SERVIDOR\\ARTICULOS.SDF";
            MyConnection.ConnectionString = ConnectionString;
            MyCommand.Connection = MyConnection;
            try
            {
                MyConnection.Open();
                // OLE DB binds "?" placeholders by order, not by name, so these nine parameters
                // must follow the column order of ARTICULOS.
                Query = "INSERT INTO ARTICULOS VALUES(?,?,?,?,?,?,?,?,?)";
                MyCommand.CommandText = Query;
                MyCommand.Parameters.AddWithValue("@id", LASTROW);
                MyCommand.Parameters.AddWithValue("@ean", ean);
                MyCommand.Parameters.AddWithValue("@referencia", referencia);
                MyCommand.Parameters.AddWithValue("@nombre", nombre);
                // IVA is sent as text even though it was parsed as an integer.
                MyCommand.Parameters.AddWithValue("@iva", Conversions.ToString(iva));
                MyCommand.Parameters.AddWithValue("@precio", precio);
                MyCommand.Parameters.AddWithValue("@plataform", plataform);
                MyCommand.Parameters.AddWithValue("@status", status);
                MyCommand.Parameters.AddWithValue("@activo", activo);
                MyCommand.ExecuteNonQuery();
                LASTROW = LASTROW + 1;
            }
            catch (Exception ex)
            {
                // A failed insert is logged under its reference and the loop goes on with the next
                // row, which reuses the same id.
                ERRORES = ERRORES + referencia + ": " + ex.Message + "\r\n";
            }
            MyConnection.Close();
        }

        /// <summary>
        /// This method has no try around the open and fill, so a failure there reaches the catch in
        /// Button2_Click and the import is skipped.
        /// </summary>
        private void busca_lastrow()
        {
            LASTROW = 0;
            string ConnectionString = "";
            OleDbConnection MyConnection = new OleDbConnection();
            ConnectionString = "Provider=Microsoft.SQLSERVER.CE.OLEDB.3.5;Data Source=|DataDirectory|\\SERVIDOR\\ARTICULOS.SDF";
            MyConnection.ConnectionString = ConnectionString;
            MyConnection.Open();
            OleDbDataAdapter da;

            DataSet ds = new DataSet();
            ds.Clear();
            string Query = "";
            Query = "SELECT MAX(id) FROM ARTICULOS";
            da = new OleDbDataAdapter(Query, MyConnection);
            da.Fill(ds, "CABECERAENTRADA");
            MyConnection.Close();
            LASTROW = 0;
            try
            {
                foreach (DataRow item in ds.Tables["CABECERAENTRADA"].Rows)
                {
                    // On an empty table MAX(id) returns one row holding DBNull, whose string is
                    // empty; the conversion then throws, LASTROW stays 0, and the first id becomes
                    // 1.
                    LASTROW = Conversions.ToInteger(item[0].ToString());
                }
            }
            catch (Exception)
            {
            }

            LASTROW = LASTROW + 1;
        }

        private void Button2_Click(object sender, EventArgs e)
        {
            Interaction.MsgBox("Cierre la Tabla Access y pulse en Aceptar para Iniciar.", MsgBoxStyle.OkOnly, "Atención");
            // The overlay panel fills the form and covers both buttons while the import runs.
            tapar.Visible = true;
            try
            {
                // The last id is read once before the loop and then counted up in memory, so each
                // insert does not re-query MAX. An article database that can't be read imports nothing.
                busca_lastrow();
                // Lets the overlay paint before the import blocks the UI thread.
                System.Windows.Forms.Application.DoEvents();
                importa_access();
            }
            catch (Exception ex)
            {
                ERRORES = ERRORES + ex.Message + "\r\n";
            }
            // With no errors the success text is shown; otherwise every entry collected in ERRORES
            // is listed.
            Interaction.MsgBox(ERRORES == "" ? "Proceso Finalizado Correctamente" : "Proceso Finalizado con Errores:\r\n" + ERRORES, MsgBoxStyle.OkOnly, "Atención");
            // Closing the main form ends the application.
            Close();
        }
    }
}
