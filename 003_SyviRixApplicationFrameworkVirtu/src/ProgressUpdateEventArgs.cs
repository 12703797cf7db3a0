/*
 * Carries the running byte count that VirtualStorageConnection.Copy passes to ProgressUpdate
 * handlers after each chunk it reads.
 */
using SyviRix.ApplicationFramework.VirtualStorage;
using System;

namespace SyviRix.ApplicationFramework.VirtualStorage
{
    /// <summary>
    /// This arguments type provides the number of bytes processed sofar
    /// when the virtual storage connection calls <see cref="VirtualStorageConnection.Copy"/> method.
    /// This class has limited application if not customized. Derive from this class and replace the 
    /// Copy method in a derrived class in order to utilieze this class.
    /// </summary>
    [CLSCompliant(true)]
    public class ProgressUpdateEventArgs : EventArgs
    {
        /// <summary>
        /// The count is a running total, not the size of each chunk. For a 2500-byte copy, handlers
        /// see 1024, 2048 and 2500, and then 2500 again when the read at the end of the stream
        /// returns 0.
        /// </summary>
        long m_ProgressMade;

        /// <summary>
        /// Create an instance of the arguments.
        /// </summary>
        /// <param name="progressMade"></param>
        public ProgressUpdateEventArgs(long progressMade)
        {
            m_ProgressMade = progressMade;
        }

        /// <summary>
        /// Get or set the amount of bytes processed.
        /// </summary>
        public long ProgressMade
        {
            get { return m_ProgressMade; }
            set { m_ProgressMade = value; }
        }
    }
}
