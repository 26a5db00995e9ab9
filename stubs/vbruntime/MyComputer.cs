// Stands for one member of Mono's Visual Basic runtime that fails here: Network.DownloadFile with
// showUI builds its progress dialog without its controls and throws a NullReferenceException, and
// it does not make the destination folder as the .NET Framework's does. This one makes the folder
// and downloads through the same runtime member, with no progress window.
using System.IO;

namespace WIT.My
{
    internal class MyComputer : Microsoft.VisualBasic.Devices.Computer
    {
        private readonly MyNetwork _Network = new MyNetwork();
        public new MyNetwork Network => _Network;
    }

    internal class MyNetwork : Microsoft.VisualBasic.Devices.Network
    {
        public new void DownloadFile(string address, string destinationFileName, string userName, string password, bool showUI, int connectionTimeout, bool overwrite)
        {
            Directory.CreateDirectory(Path.GetDirectoryName(destinationFileName.Replace('\\', '/')));
            base.DownloadFile(address, destinationFileName, userName, password, false, connectionTimeout, overwrite);
        }
    }
}
