/*
 * Creates one MyApplication and one Form1 on first read and returns the same ones after that; the
 * form is rebuilt whenever the cached one is null or disposed.
 */
namespace IMPORTA_ARTICULOS.My {
    internal static class MyProject {
        private static MyApplication application;

        internal static MyApplication Application {
            get { return application ?? (application = new MyApplication()); }
        }

        internal static class Forms {
            private static global::IMPORTA_ARTICULOS.Form1 form1;

            internal static global::IMPORTA_ARTICULOS.Form1 Form1 {
                get {
                    // A form that was shown and then closed is disposed, so the next read builds a
                    // fresh one.
                    if (form1 == null || form1.IsDisposed) {
                        form1 = new global::IMPORTA_ARTICULOS.Form1();
                    }
                    return form1;
                }
            }
        }
    }
}
