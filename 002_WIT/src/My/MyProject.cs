using Microsoft.VisualBasic.Devices;

namespace WIT.My
{
    /// <summary>
    /// What VB's My gives a project: the Computer object and one default instance per form, made
    /// again when the last one was closed and disposed.
    /// </summary>
    internal static class MyProject
    {
        private static readonly MyComputer _Computer = new MyComputer();
        public static MyComputer Computer => _Computer;

        internal static class Forms
        {
            private static FormSettings _FormSettings;
            private static FormWitUpd _FormWitUpd;

            public static FormSettings FormSettings => _FormSettings == null || _FormSettings.IsDisposed ? _FormSettings = new FormSettings() : _FormSettings;
            public static FormWitUpd FormWitUpd => _FormWitUpd == null || _FormWitUpd.IsDisposed ? _FormWitUpd = new FormWitUpd() : _FormWitUpd;
        }
    }
}

namespace WIT.My.Resources
{
}
