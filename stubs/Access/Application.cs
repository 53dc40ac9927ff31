// Stand-in for Microsoft Access (Microsoft.Office.Interop.Access.Application): records and prints the database and table it is asked to open.
using System;

namespace Microsoft.Office.Interop.Access
{
    public class Application
    {
        public Application()
        {
            DoCmd = new DoCmd(this);
        }

        /// <summary>
        /// Setting this shows nothing in this stub, unlike Access, where true makes the window
        /// visible.
        /// </summary>
        public bool Visible { get; set; }

        public string CurrentDatabase { get; private set; }

        public DoCmd DoCmd { get; private set; }

        public void OpenCurrentDatabase(string filepath, bool Exclusive = false, string bstrPassword = "")
        {
            CurrentDatabase = filepath;
            Console.WriteLine("Microsoft Access: database " + filepath);
        }
    }

    public class DoCmd
    {
        private readonly Application application;

        internal DoCmd(Application application)
        {
            this.application = application;
        }

        public void OpenTable(object TableName, AcView View = AcView.acViewNormal, AcOpenDataMode DataMode = AcOpenDataMode.acEdit)
        {
            Console.WriteLine("Microsoft Access: table " + TableName + " of " + application.CurrentDatabase + " (" + View + ", " + DataMode + ")");
        }
    }
}
