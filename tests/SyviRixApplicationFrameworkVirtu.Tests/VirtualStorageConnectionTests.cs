/*
 * Drives VirtualStorageConnection through its FILE, FTP and HTTP providers, plus its path checks,
 * constructor checks and progress form. Each test runs in its own temporary folder. The FILE
 * provider uses that folder as its root, pyftpdlib or http.server serve it over loopback, and the
 * tests then check the results on disk. WriteListReadDelete is the shared scenario, run unchanged
 * against every provider that can write.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using Xunit;

namespace SyviRix.ApplicationFramework.VirtualStorage.Tests
{
    public class VirtualStorageConnectionTests : IDisposable
    {
        /// <summary>
        /// xUnit builds a new instance for each test, so every test gets its own random folder, and
        /// Dispose deletes it recursively.
        /// </summary>
        private readonly string m_Folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;

        public void Dispose()
        {
            Directory.Delete(m_Folder, true);
        }

        /// <summary>
        /// Creates a folder, writes 2500 bytes into it, lists, reads back, sizes and deletes,
        /// through a connection that can do all of it.
        /// </summary>
        private static void WriteListReadDelete(VirtualStorageConnection connection)
        {
            byte[] data = Encoding.ASCII.GetBytes(new string('x', 2500));
            long lastProgress = 0;
            // Only the last ProgressMade is kept, so the check after the write shows that the
            // final report equals the full 2500 bytes.
            connection.ProgressUpdate += (sender, e) => lastProgress = e.ProgressMade;

            connection.CreateDirectory("/", "docs");
            // The parent folder is given with a trailing slash, the form List also requires.
            connection.CreateDirectory("/docs/", "sub");
            // The space in the name tests how each provider maps names, which matters most for the
            // FTP and HTTP URLs.
            connection.WriteFromStream(new MemoryStream(data), "/docs/a b.txt");
            Assert.Equal(2500, lastProgress);

            VirtualObjectInfo[] entries = connection.List("/docs/");
            // Ordinal sorting makes the check independent of the provider's listing order; the
            // folder's virtual path ends in a slash.
            Assert.Equal(new[] { "/docs/a b.txt", "/docs/sub/" }, entries.Select(e => e.VirtualPath).OrderBy(p => p, StringComparer.Ordinal));
            Assert.Equal(ObjectType.Directory, entries.Single(e => e.Name == "sub").Type);
            Assert.Equal(2500, entries.Single(e => e.Name == "a b.txt").Size);

            Assert.Equal(data, connection.ToByteArray("/docs/a b.txt"));
            Assert.Equal(2500, connection.GetFileSize("/docs/a b.txt"));

            // The file goes first, which leaves sub empty before it is deleted through its
            // slash-ended path.
            connection.Delete("/docs/a b.txt");
            connection.Delete("/docs/sub/");
            Assert.Empty(connection.List("/docs/"));
        }

        [Fact]
        public void FileProvider_WritesListsReadsAndDeletes()
        {
            // The root is given without a trailing separator.
            using (VirtualStorageConnection connection = new VirtualStorageConnection("provider=FILE;rootPath=" + m_Folder))
            {
                WriteListReadDelete(connection);
            }
            // Only docs itself is left on disk, so deleting its contents must not remove the
            // folder that held them.
            Assert.Equal(new[] { Path.Combine(m_Folder, "docs") }, Directory.GetFileSystemEntries(m_Folder));

            // A file created directly on disk, with a percent sign in its name, must be listed
            // under that literal name.
            File.WriteAllText(Path.Combine(m_Folder, "100% Hits.txt"), "a");
            using (VirtualStorageConnection connection = new VirtualStorageConnection("provider=FILE;rootPath=" + m_Folder))
            {
                Assert.Contains("/100% Hits.txt", connection.List("/").Select(e => e.VirtualPath));
            }
        }

        [Fact]
        public void FtpProvider_WritesListsReadsAndDeletes()
        {
            // The FTP server gets write permission (-w) and serves the temporary folder as its
            // root (-d), so the on-disk check below sees what was written over FTP.
            using (LoopbackServer server = new LoopbackServer("-m pyftpdlib -p {0} -i 127.0.0.1 -w -d " + m_Folder, m_Folder))
            using (VirtualStorageConnection connection = new VirtualStorageConnection("provider=FTP;rootUrl=ftp://127.0.0.1:" + server.Port + "/"))
            {
                WriteListReadDelete(connection);
            }
            Assert.Equal(new[] { Path.Combine(m_Folder, "docs") }, Directory.GetFileSystemEntries(m_Folder));
        }

        [Fact]
        public void HttpProvider_ReadsUnderRootUrlAndRefusesWriting()
        {
            // http.server serves m_Folder, and the rootUrl ends in /files, so "/docs/a b.txt" must
            // resolve to files/docs/a b.txt under that prefix.
            Directory.CreateDirectory(Path.Combine(m_Folder, "files", "docs"));
            File.WriteAllText(Path.Combine(m_Folder, "files", "docs", "a b.txt"), "hello");

            using (LoopbackServer server = new LoopbackServer("-m http.server {0} --bind 127.0.0.1", m_Folder))
            using (VirtualStorageConnection connection = new VirtualStorageConnection("provider=HTTP;rootUrl=http://127.0.0.1:" + server.Port + "/files"))
            {
                Assert.Equal("hello", Encoding.ASCII.GetString(connection.ToByteArray("/docs/a b.txt")));
                Assert.Equal(5, connection.GetFileSize("/docs/a b.txt"));
                Assert.False(connection.CanWrite);
                // With CanWrite false, the write is refused with NotSupportedException.
                Assert.Throws<NotSupportedException>(() => connection.WriteFromByteArray(new byte[1], "/docs/b.txt"));
            }
        }

        [Fact]
        public void ProgressForm_ShownDuringTransfers()
        {
            byte[] data = new byte[5000];
            string localFile = Path.Combine(m_Folder, "local.bin");

            using (VirtualStorageConnection connection = new VirtualStorageConnection("provider=FILE;rootPath=" + m_Folder))
            {
                // The progress form is turned on for three kinds of transfer: byte array to
                // storage, storage to a local file, and stream to storage. The test only checks
                // that the data arrives intact.
                connection.ShowProgressFormDuringTransfers = true;
                connection.ProgressFormTitle = "Copying";
                connection.WriteFromByteArray(data, "/remote.bin");
                connection.WriteToFile(localFile, "/remote.bin");
                connection.WriteFromStream(new MemoryStream(data), "/stream.bin");
            }

            Assert.Equal(data, File.ReadAllBytes(localFile));
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(m_Folder, "stream.bin")));
        }

        /// <summary>
        /// The three cases are a parent segment, a path without a leading slash, and a '|'
        /// character.
        /// </summary>
        [Theory]
        [InlineData("/docs/../a.txt")]
        [InlineData("a.txt")]
        [InlineData("/a|b.txt")]
        public void InvalidVirtualPath_IsRefusedBeforeTheProvider(string virtualPath)
        {
            // a.txt exists, so the ArgumentException must come from path validation and not from a
            // missing file.
            File.WriteAllText(Path.Combine(m_Folder, "a.txt"), "a");

            using (VirtualStorageConnection connection = new VirtualStorageConnection("provider=FILE;rootPath=" + m_Folder))
            {
                ArgumentException ex = Assert.Throws<ArgumentException>(() => connection.GetFileSize(virtualPath));
                Assert.Equal("virtualPath", ex.ParamName);
            }
        }

        [Fact]
        public void List_RefusesFolderPathWithoutTrailingSlash()
        {
            Directory.CreateDirectory(Path.Combine(m_Folder, "docs"));

            using (VirtualStorageConnection connection = new VirtualStorageConnection("provider=FILE;rootPath=" + m_Folder))
            {
                Assert.Empty(connection.List("/docs/"));
                // A folder path without a trailing slash is refused, while the same folder with
                // the slash lists as empty.
                Assert.Throws<ArgumentException>(() => connection.List("/docs"));
            }
        }

        [Fact]
        public void Constructor_RefusesMissingOrUnknownProvider()
        {
            // A missing provider key names "provider" as the parameter. For an unknown provider,
            // ThrowsAny also accepts types derived from ArgumentException.
            ArgumentException ex = Assert.Throws<ArgumentException>(() => new VirtualStorageConnection("rootPath=" + m_Folder));
            Assert.Equal("provider", ex.ParamName);
            Assert.ThrowsAny<ArgumentException>(() => new VirtualStorageConnection("provider=NOSUCH;rootPath=" + m_Folder));
        }
    }
}
