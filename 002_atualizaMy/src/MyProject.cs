namespace atualiza.My
{
    /// <summary>
    /// The My module that the Visual Basic compiler makes for a Windows Forms program:
    /// My.Application, My.Computer and the default form instances of My.Forms, one set per thread.
    /// </summary>
    [global::Microsoft.VisualBasic.HideModuleName()]
    [global::Microsoft.VisualBasic.CompilerServices.StandardModule()]
    internal sealed class MyProject
    {
        [global::System.ThreadStatic] private static MyComputer m_Computer;
        [global::System.ThreadStatic] private static MyApplication m_Application;
        [global::System.ThreadStatic] private static MyForms m_Forms;

        internal static MyComputer Computer
        {
            get
            {
                if (m_Computer == null)
                    m_Computer = new MyComputer();
                return m_Computer;
            }
        }

        internal static MyApplication Application
        {
            get
            {
                if (m_Application == null)
                    m_Application = new MyApplication();
                return m_Application;
            }
        }

        internal static MyForms Forms
        {
            get
            {
                if (m_Forms == null)
                    m_Forms = new MyForms();
                return m_Forms;
            }
        }

        internal sealed class MyForms
        {
            private global::atualiza.Form1 m_Form1;

            /// <summary>The default instance: made on first use, and made again once disposed.</summary>
            public global::atualiza.Form1 Form1
            {
                get
                {
                    if (m_Form1 == null || m_Form1.IsDisposed)
                        m_Form1 = new global::atualiza.Form1();
                    return m_Form1;
                }
            }
        }
    }
}
