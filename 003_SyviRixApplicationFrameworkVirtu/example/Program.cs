/*
 * A short example of the VirtualStorage library. It opens a FILE connection on a local folder and
 * an FTP connection on a server, and on each one creates a folder, writes a file while reporting
 * progress (events on the console and the progress form), lists the folder, reads the file back,
 * asks its size and deletes the file and the folder.
 *
 * Usage: VirtualStorageExample.exe [rootFolder] [ftpRootUrl]
 * Defaults: a VirtualStorageExample folder in the temp folder, and ftp://127.0.0.1:2121/.
 */
using System;
using System.IO;
using System.Text;

namespace SyviRix.ApplicationFramework.VirtualStorage.Example
{
    internal static class Program
    {
        private static int Main(string[] args)
        {
            string rootFolder = args.Length > 0 ? args[0] : Path.Combine(Path.GetTempPath(), "VirtualStorageExample");
            string ftpRootUrl = args.Length > 1 ? args[1] : "ftp://127.0.0.1:2121/";

            Directory.CreateDirectory(rootFolder);

            try
            {
                Run("provider=FILE;rootPath=" + rootFolder);
                Run("provider=FTP;rootUrl=" + ftpRootUrl);
            }
            catch (Exception ex)
            {
                Console.Error.WriteLine("Failed: " + ex.Message);
                return 1;
            }

            return 0;
        }

        private static void Run(string configurationString)
        {
            using (VirtualStorageConnection connection = new VirtualStorageConnection(configurationString))
            {
                Console.WriteLine("Connection " + configurationString + " (" + connection.PathName + ")");
                connection.ProgressUpdate += delegate(object sender, ProgressUpdateEventArgs e)
                {
                    Console.WriteLine("  progress: " + e.ProgressMade + " bytes");
                };
                connection.ShowProgressFormDuringTransfers = true;
                connection.ProgressFormTitle = "VirtualStorage example";

                byte[] text = Encoding.UTF8.GetBytes(new StringBuilder().Insert(0, "Hello, virtual storage!\n", 100).ToString());

                connection.CreateDirectory("/", "example");
                Console.WriteLine("Writing /example/hello.txt");
                using (MemoryStream source = new MemoryStream(text))
                {
                    connection.WriteFromStream(source, "/example/hello.txt");
                }

                Console.WriteLine("Listing /example/");
                foreach (VirtualObjectInfo info in connection.List("/example/"))
                {
                    Console.WriteLine("  " + info.Type + " " + info.VirtualPath + " " + info.Size + " bytes");
                }

                Console.WriteLine("Reading /example/hello.txt back");
                byte[] readBack = connection.ToByteArray("/example/hello.txt");
                Console.WriteLine("  " + readBack.Length + " bytes, " + connection.GetFileSize("/example/hello.txt") +
                    " by size, same as written: " + (Encoding.UTF8.GetString(readBack) == Encoding.UTF8.GetString(text)));

                Console.WriteLine("Deleting /example/hello.txt and /example/");
                connection.Delete("/example/hello.txt");
                connection.Delete("/example/");
                Console.WriteLine("  entries left in /: " + connection.List("/").Length);
            }
        }
    }
}
