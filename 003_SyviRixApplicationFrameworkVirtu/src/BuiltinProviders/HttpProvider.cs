/*
 * Maps virtual paths onto URLs under a root HTTP URL and reads them with System.Net web requests.
 * LoadConfiguration reads the rootUrl parameter; "/docs/a.txt" under "http://host/files/" is
 * "http://host/files/docs/a.txt". HTTP gives no standard way to write, list, delete or create
 * folders, so the provider only reads files and asks for their size.
 */
using System;
using System.IO;
using System.Net;

namespace SyviRix.ApplicationFramework.VirtualStorage.BuiltinProviders
{
    /// <summary>
    /// An implementation of the virtual storage provider interface that reads files from a web
    /// server. The configuration string takes a single property <i>rootUrl</i>.
    ///
    /// This provider supports read and get size only.
    /// </summary>
    [CLSCompliant(true)]
    public class HttpProvider : VirtualStorageProvider
    {
        private const string ROOT_URL_PARAMETER_NAME = "rootUrl";
        /// <summary>
        /// The root URL, always ending with '/', so that relative paths resolve under it.
        /// </summary>
        private Uri m_RootUri;

        #region VirtualStorageProvider overrides

        /// <summary>
        /// The configuration string only supports a single property <i>rootUrl</i>, which is
        /// required and gives the http or https URL that virtual paths are translated under.
        /// </summary>
        /// <param name="parameters">A configuration parameters of the provider.</param>
        public override void LoadConfiguration(ConfigurationParameters parameters)
        {
            string rootUrl;

            if (!parameters.TryGetValue(ROOT_URL_PARAMETER_NAME, out rootUrl) || rootUrl == String.Empty)
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.PATH_NOT_SPECIFIED, ROOT_URL_PARAMETER_NAME);
            }

            m_RootUri = new Uri(rootUrl.TrimEnd('/') + "/");
        }

        /// <summary>
        /// The root URL specified in the configuration string.
        /// </summary>
        public override string PathName
        {
            get { return m_RootUri.AbsoluteUri; }
        }

        /// <summary>
        /// True, files are read with GET requests.
        /// </summary>
        public override bool CanRead
        {
            get { return true; }
        }

        /// <summary>
        /// Open the response stream of a GET request for the file. A missing file throws a
        /// WebException.
        /// </summary>
        /// <param name="virtualPath"></param>
        /// <returns></returns>
        public override Stream OpenRead(string virtualPath)
        {
            WebRequest request = WebRequest.Create(GetUri(virtualPath));
            // Closing the returned stream closes the response.
            return request.GetResponse().GetResponseStream();
        }

        /// <summary>
        /// Get the size of a file from the Content-Length of a HEAD request.
        /// </summary>
        /// <param name="virtualPath">The virtual path to the specified file.</param>
        /// <returns>The size of the file.</returns>
        public override long GetFileSize(string virtualPath)
        {
            WebRequest request = WebRequest.Create(GetUri(virtualPath));
            request.Method = "HEAD";

            using (WebResponse response = request.GetResponse())
            {
                return response.ContentLength;
            }
        }

        #endregion VirtualStorageProvider overrides

        /// <summary>
        /// Resolves "." + virtualPath against the root, so "/docs/a.txt" lands under the root URL
        /// instead of replacing the root's own path.
        /// </summary>
        private Uri GetUri(string virtualPath)
        {
            return new Uri(m_RootUri, "." + virtualPath);
        }
    }
}
