/*
 * Gives one test a python3 server listening on loopback and ends that server when the test
 * disposes it. The constructor picks a free port, starts python3 with that port put into the given
 * arguments, and then polls until a TCP connection succeeds. If the process exits or never starts
 * listening, it is killed and the constructor throws. Dispose kills the process only if it is
 * still running.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SyviRix.ApplicationFramework.VirtualStorage.Tests
{
    /// <summary>
    /// Starts a python3 server module (http.server, pyftpdlib) on a free loopback port for one
    /// test and stops it on Dispose. Debian's /usr/bin/python3 is used when present because
    /// python3-pyftpdlib is installed for it.
    /// </summary>
    internal sealed class LoopbackServer : IDisposable
    {
        private readonly Process m_Process;

        public int Port { get; private set; }

        /// <param name="arguments">python3 arguments; {0} is replaced by the port.</param>
        public LoopbackServer(string arguments, string workingDirectory)
        {
            // Binding to port 0 lets the OS choose a free port; the listener is stopped so that
            // python3 can bind that port itself.
            TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            Port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();

            ProcessStartInfo startInfo = new ProcessStartInfo(File.Exists("/usr/bin/python3") ? "/usr/bin/python3" : "python3",
                string.Format(arguments, Port));
            startInfo.WorkingDirectory = workingDirectory;
            startInfo.UseShellExecute = false;
            startInfo.RedirectStandardOutput = true;
            startInfo.RedirectStandardError = true;
            m_Process = Process.Start(startInfo);
            // Empty handlers with asynchronous reads keep draining both redirected streams, so the
            // child cannot stall on a full pipe.
            m_Process.OutputDataReceived += delegate { };
            m_Process.ErrorDataReceived += delegate { };
            m_Process.BeginOutputReadLine();
            m_Process.BeginErrorReadLine();

            // Up to 100 attempts 100 ms apart, about ten seconds in all, and the loop ends early
            // if python3 has already exited.
            for (int i = 0; i < 100 && !m_Process.HasExited; i++)
            {
                try
                {
                    using (TcpClient client = new TcpClient())
                    {
                        client.Connect(IPAddress.Loopback, Port);
                        // The first connection that succeeds proves the server is listening; the
                        // probe client is closed at once.
                        return;
                    }
                }
                catch (SocketException)
                {
                    Thread.Sleep(100);
                }
            }

            // Dispose runs before the throw because a constructor that throws leaves the caller
            // nothing to dispose.
            Dispose();
            throw new InvalidOperationException("python3 " + startInfo.Arguments + " did not start listening.");
        }

        public void Dispose()
        {
            if (!m_Process.HasExited)
            {
                m_Process.Kill();
                m_Process.WaitForExit();
            }
            m_Process.Dispose();
        }
    }
}
