/*
 * Holds the single MyApplication that Main runs and the Form1 that its OnCreateMainForm sets as
 * the main form; each is built on first read.
 */
namespace RestaurarCopias.My {
    internal static class MyProject {
        private static MyApplication application;

        internal static MyApplication Application {
            get { return application ?? (application = new MyApplication()); }
        }

        internal static class Forms {
            private static global::RestaurarCopias.Form1 form1;

            internal static global::RestaurarCopias.Form1 Form1 {
                get {
                    // A closed form is disposed, so this rebuilds it.
                    if (form1 == null || form1.IsDisposed) {
                        form1 = new global::RestaurarCopias.Form1();
                    }
                    return form1;
                }
            }
        }
    }
}
