// STAND-IN for the CD drive library (SyviRix.CDServices.CDDrive), which talks to a CD drive, a
// device this machine lacks. Its drives are the one-letter subfolders of the folder named by the
// environment variable SYVIRIX_CD_DRIVES (folder D is drive D:), and the disc in a drive is the
// *.toc file in its folder: a table of contents with one track start offset in frames (75 per
// second, the first track usually at 150) per line and the disc length in seconds as
// "length N"; lines starting with # are comments. Ejecting renames the file to *.toc.ejected,
// loading (closing the tray) renames it back, and a *.toc file put into a drive's folder raises
// CDInserted. GetCDDBQuery computes the real CDDB disc id and query string.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Threading;

namespace SyviRix.CDServices
{
    public class CDDrive : IDisposable
    {
        public const string DrivesFolderVariable = "SYVIRIX_CD_DRIVES";

        private string _folder;
        private FileSystemWatcher _watcher;
        private SynchronizationContext _context;

        /// <summary>Raised, on the thread that opened the drive, when a disc is put in.</summary>
        public event EventHandler CDInserted;

        /// <summary>The letters of the drives, in order; none when the variable names no folder.</summary>
        public static char[] GetCDDriveLetters()
        {
            string root = Environment.GetEnvironmentVariable(DrivesFolderVariable);
            if (string.IsNullOrEmpty(root) || !Directory.Exists(root))
                return new char[0];
            return Directory.GetDirectories(root)
                .Select(Path.GetFileName)
                .Where(name => name.Length == 1 && char.IsLetter(name[0]))
                .Select(name => char.ToUpperInvariant(name[0]))
                .OrderBy(letter => letter)
                .ToArray();
        }

        public bool Open(char driveLetter)
        {
            Close();
            if (!GetCDDriveLetters().Contains(char.ToUpperInvariant(driveLetter)))
                return false;

            string root = Environment.GetEnvironmentVariable(DrivesFolderVariable);
            _folder = Directory.GetDirectories(root).First(
                d => string.Equals(Path.GetFileName(d), driveLetter.ToString(), StringComparison.OrdinalIgnoreCase));
            _context = SynchronizationContext.Current;
            _watcher = new FileSystemWatcher(_folder, "*.toc");
            _watcher.Created += (s, e) => OnCDInserted();
            _watcher.Renamed += (s, e) => { if (e.FullPath.EndsWith(".toc", StringComparison.OrdinalIgnoreCase)) OnCDInserted(); };
            _watcher.EnableRaisingEvents = true;
            return true;
        }

        private bool IsOpened
        {
            get { return _folder != null; }
        }

        public bool IsCDReady()
        {
            return TocFile() != null;
        }

        /// <summary>Closes the tray: an ejected disc is back in the drive.</summary>
        public bool LoadCD()
        {
            if (!IsOpened)
                return false;
            foreach (string ejected in Directory.GetFiles(_folder, "*.toc.ejected"))
                File.Move(ejected, ejected.Substring(0, ejected.Length - ".ejected".Length));
            return true;
        }

        /// <summary>The table of contents is read anew on every query, so there is nothing to refresh.</summary>
        public bool Refresh()
        {
            return IsCDReady();
        }

        /// <summary>The stand-in's tray is never locked.</summary>
        public bool UnLockCD()
        {
            return IsOpened;
        }

        public bool EjectCD()
        {
            string toc = TocFile();
            if (toc == null)
                return false;
            File.Move(toc, toc + ".ejected");
            return true;
        }

        /// <summary>
        /// "discid ntracks offset1 ... offsetN seconds", the CDDB query string of the disc, e.g.
        /// "2a09bc04 4 150 18000 36000 54000 1000".
        /// </summary>
        public string GetCDDBQuery()
        {
            string toc = TocFile();
            if (toc == null)
                throw new InvalidOperationException("There is no disc in the drive.");

            var offsets = new List<int>();
            int length = 0;
            foreach (string rawLine in File.ReadAllLines(toc))
            {
                string line = rawLine.Trim();
                if (line.Length == 0 || line.StartsWith("#"))
                    continue;
                if (line.StartsWith("length", StringComparison.OrdinalIgnoreCase))
                    length = int.Parse(line.Substring("length".Length).Trim(), CultureInfo.InvariantCulture);
                else
                    offsets.Add(int.Parse(line, CultureInfo.InvariantCulture));
            }

            // The CDDB disc id: the sum of the digits of each track's start in seconds (modulo
            // 255), the playing time in seconds, and the number of tracks.
            int digitSum = offsets.Sum(offset => DigitSum(offset / 75));
            int playingTime = length - offsets[0] / 75;
            uint discId = ((uint)(digitSum % 255) << 24) | ((uint)playingTime << 8) | (uint)offsets.Count;

            return string.Format(CultureInfo.InvariantCulture, "{0:x8} {1} {2} {3}",
                discId, offsets.Count, string.Join(" ", offsets), length);
        }

        public void Dispose()
        {
            Close();
        }

        private void Close()
        {
            if (_watcher != null)
                _watcher.Dispose();
            _watcher = null;
            _folder = null;
        }

        private string TocFile()
        {
            if (!IsOpened)
                return null;
            return Directory.GetFiles(_folder, "*.toc").OrderBy(f => f, StringComparer.Ordinal).FirstOrDefault();
        }

        private void OnCDInserted()
        {
            EventHandler handler = CDInserted;
            if (handler == null)
                return;
            if (_context != null)
                _context.Post(state => handler(this, EventArgs.Empty), null);
            else
                handler(this, EventArgs.Empty);
        }

        private static int DigitSum(int number)
        {
            int sum = 0;
            for (; number > 0; number /= 10)
                sum += number % 10;
            return sum;
        }
    }
}
