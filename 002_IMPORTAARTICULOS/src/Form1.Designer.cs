using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using Microsoft.VisualBasic.CompilerServices;
namespace IMPORTA_ARTICULOS {
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Form1 : System.Windows.Forms.Form {
        
        #region "Windows Form Designer generated code "

        [System.Diagnostics.DebuggerNonUserCode()]
        public Form1() : base() {
            this.Load += new System.EventHandler(this.Form1_Load);
            this.InitializeComponent();
        }

        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && this.components != null) {
                    this.components.Dispose();
                }
            }
            finally {
                base.Dispose(disposing);
            }
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;
        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.Button1 = new System.Windows.Forms.Button();
            this.Button2 = new System.Windows.Forms.Button();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.tapar = new System.Windows.Forms.Panel();
            this.Label3 = new System.Windows.Forms.Label();
            this.tapar.SuspendLayout();
            this.SuspendLayout();
            //
            //Button1
            //
            this.Button1.Location = new System.Drawing.Point(13, 14);
            this.Button1.Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(514, 59);
            this.Button1.TabIndex = 0;
            this.Button1.Text = "Abrir Tabla Access (Debe Pegar aquí los datos)\r\n";
            this.Button1.UseVisualStyleBackColor = true;
            this.Button1.Click += new System.EventHandler(this.Button1_Click);
            //
            //Button2
            //
            this.Button2.Location = new System.Drawing.Point(13, 188);
            this.Button2.Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
            this.Button2.Name = "Button2";
            this.Button2.Size = new System.Drawing.Size(514, 59);
            this.Button2.TabIndex = 1;
            this.Button2.Text = "Iniciar Proceso de Importación a Jalritix TPV Comercios";
            this.Button2.UseVisualStyleBackColor = true;
            this.Button2.Click += new System.EventHandler(this.Button2_Click);
            //
            //Label1
            //
            this.Label1.AutoSize = true;
            this.Label1.Font = new System.Drawing.Font("Trebuchet MS", 9.75f, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, 0);
            this.Label1.ForeColor = System.Drawing.Color.DarkRed;
            this.Label1.Location = new System.Drawing.Point(19, 93);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(431, 72);
            this.Label1.TabIndex = 2;
            this.Label1.Text = "El Sistema solo importará filas con los siguientes campos completos:\r\nReferencia," +
"EAN,Nombre,IVA%,Precio.\r\nLos demás campos son Opcionales.\r\nRecuerde que el Campo Ref" +
"erencia ha de ser único.";
            //
            //Label2
            //
            this.Label2.AutoSize = true;
            this.Label2.Font = new System.Drawing.Font("Trebuchet MS", 9.75f, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, 0);
            this.Label2.ForeColor = System.Drawing.Color.DarkRed;
            this.Label2.Location = new System.Drawing.Point(19, 260);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(458, 90);
            this.Label2.TabIndex = 3;
            this.Label2.Text = "DEBE CERRAR JALRITIX TPV COMERCIOS ANTES DE INICIAR EL PROCESO.\r\nEsta operación pue" +
"de tardar varios minutos.\r\nNo cierre la Aplicación hasta que el proceso termine.\r\n\r" +
"\n\r\n";
            //
            //tapar
            //
            this.tapar.Controls.Add(this.Label3);
            this.tapar.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tapar.Location = new System.Drawing.Point(0, 0);
            this.tapar.Name = "tapar";
            this.tapar.Size = new System.Drawing.Size(540, 341);
            this.tapar.TabIndex = 4;
            this.tapar.Visible = false;
            //
            //Label3
            //
            this.Label3.AutoSize = true;
            this.Label3.Location = new System.Drawing.Point(97, 143);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(364, 22);
            this.Label3.TabIndex = 0;
            this.Label3.Text = "Procesando... Espere, NO cierre la Aplicación.";
            //
            //Form1
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(9f, 22f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(540, 341);
            this.Controls.Add(this.tapar);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Button2);
            this.Controls.Add(this.Button1);
            this.Font = new System.Drawing.Font("Trebuchet MS", 12f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
            this.MaximumSize = new System.Drawing.Size(556, 379);
            this.MinimumSize = new System.Drawing.Size(556, 379);
            this.Name = "Form1";
            this.Text = "Módulo de Importación";
            this.tapar.ResumeLayout(false);
            this.tapar.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        internal System.Windows.Forms.Button Button1;
        internal System.Windows.Forms.Button Button2;
        internal System.Windows.Forms.Label Label1;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.Panel tapar;
        internal System.Windows.Forms.Label Label3;

    }
}
