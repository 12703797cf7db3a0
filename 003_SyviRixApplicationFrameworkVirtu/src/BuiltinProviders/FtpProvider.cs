/*
 * Maps virtual paths onto URLs under a root FTP URL and carries out every provider operation with
 * System.Net FTP requests, each on its own connection. LoadConfiguration reads rootUrl and the
 * optional userName and password (anonymous login without them). List reads the Unix-style
 * lines of a LIST command. Virtual folder paths end with '/', and Delete uses that to choose
 * between removing a folder and deleting a file.
 */
using System;
using System.IO;
using System.Net;
using System.Globalization;
using System.Collections.Generic;
using System.Text.RegularExpressions;

namespace SyviRix.ApplicationFramework.VirtualStorage.BuiltinProviders
{
    /// <summary>
    /// An implementation of the virtual storage provider interface that maps the virtual paths
    /// to paths on an FTP server.
    ///
    /// This provider supports all operations including list, delete, read, write and create directory.
    /// </summary>
    [CLSCompliant(true)]
    public class FtpProvider : VirtualStorageProvider
    {
        private const string ROOT_URL_PARAMETER_NAME = "rootUrl";
        private const string USER_NAME_PARAMETER_NAME = "userName";
        private const string PASSWORD_PARAMETER_NAME = "password";
        /// <summary>
        /// One line of a Unix-style listing, for example
        /// "-rw-r--r--   1 owner group   2500 Dec 18 03:04 a.txt": type, size, date and name.
        /// </summary>
        private static readonly Regex LIST_LINE = new Regex(
            @"^(?<type>.)\S*\s+\d+\s+\S+\s+\S+\s+(?<size>\d+)\s+(?<date>\w{3}\s+\d+\s+[\d:]+)\s(?<name>.+)$");
        private static readonly string[] LIST_DATE_FORMATS = new string[] { "MMM d HH:mm", "MMM d yyyy" };

        /// <summary>
        /// The root URL, always ending with '/', so that relative paths resolve under it.
        /// </summary>
        private Uri m_RootUri;
        /// <summary>
        /// Null for an anonymous login.
        /// </summary>
        private NetworkCredential m_Credentials;

        #region VirtualStorageProvider overrides

        /// <summary>
        /// The configuration string supports the properties <i>rootUrl</i> (required, the ftp URL
        /// that virtual paths are translated under), <i>userName</i> and <i>password</i>.
        /// </summary>
        /// <param name="parameters">A configuration parameters of the provider.</param>
        public override void LoadConfiguration(ConfigurationParameters parameters)
        {
            string rootUrl;
            string userName;
            string password;

            if (!parameters.TryGetValue(ROOT_URL_PARAMETER_NAME, out rootUrl) || rootUrl == String.Empty)
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.PATH_NOT_SPECIFIED, ROOT_URL_PARAMETER_NAME);
            }

            m_RootUri = new Uri(rootUrl.TrimEnd('/') + "/");

            if (parameters.TryGetValue(USER_NAME_PARAMETER_NAME, out userName))
            {
                parameters.TryGetValue(PASSWORD_PARAMETER_NAME, out password);
                m_Credentials = new NetworkCredential(userName, password);
            }
        }

        /// <summary>
        /// The root FTP URL specified in the configuration string.
        /// </summary>
        public override string PathName
        {
            get { return m_RootUri.AbsoluteUri; }
        }

        public override bool CanDelete
        {
            get { return true; }
        }

        public override bool CanRead
        {
            get { return true; }
        }

        public override bool CanWrite
        {
            get { return true; }
        }

        public override bool CanList
        {
            get { return true; }
        }

        public override bool CanCreateDirectory
        {
            get { return true; }
        }

        /// <summary>
        /// Delete a folder (a virtual path ending with '/') or a file. Folders are deleted only
        /// when empty.
        /// </summary>
        /// <param name="virtualPath"></param>
        public override void Delete(string virtualPath)
        {
            string method = virtualPath.EndsWith("/") ? WebRequestMethods.Ftp.RemoveDirectory : WebRequestMethods.Ftp.DeleteFile;
            Execute(CreateRequest(GetUri(virtualPath.TrimEnd('/')), method));
        }

        /// <summary>
        /// Open the data stream of a download.
        /// </summary>
        /// <param name="virtualPath"></param>
        /// <returns></returns>
        public override Stream OpenRead(string virtualPath)
        {
            FtpWebRequest request = CreateRequest(GetUri(virtualPath), WebRequestMethods.Ftp.DownloadFile);
            return request.GetResponse().GetResponseStream();
        }

        /// <summary>
        /// Open the data stream of an upload; closing it ends the upload. The parent folder must
        /// exist.
        /// </summary>
        /// <param name="virtualPath"></param>
        /// <param name="append"></param>
        /// <returns></returns>
        public override Stream OpenWrite(string virtualPath, bool append)
        {
            FtpWebRequest request = CreateRequest(GetUri(virtualPath),
                append ? WebRequestMethods.Ftp.AppendFile : WebRequestMethods.Ftp.UploadFile);
            return request.GetRequestStream();
        }

        /// <summary>
        /// List the contents of a virtual folder, directories and files in the server's order.
        /// </summary>
        /// <param name="virtualFolderPath"></param>
        public override VirtualObjectInfo[] List(string virtualFolderPath)
        {
            return ReadListing(virtualFolderPath);
        }

        /// <summary>
        /// Create a new directory in the parent folder.
        /// </summary>
        /// <param name="virtualFolderPath">The virtual parent folder path.</param>
        /// <param name="newDirectoryName">The new directory name.</param>
        public override void CreateDirectory(string virtualFolderPath, string newDirectoryName)
        {
            // The name is joined and checked against the root like a path, so ".." cannot lead
            // outside it.
            Execute(CreateRequest(GetUri(virtualFolderPath.TrimEnd('/') + "/" + newDirectoryName), WebRequestMethods.Ftp.MakeDirectory));
        }

        /// <summary>
        /// Get the size of a file on the server.
        /// </summary>
        /// <param name="virtualPath">The virtual path to the specified file.</param>
        /// <returns>The size of the file. An exception is thrown if the file does not exist.</returns>
        public override long GetFileSize(string virtualPath)
        {
            // Servers such as ProFTPD and pyftpdlib refuse SIZE in ASCII mode, and FtpWebRequest
            // sends no TYPE before it, so the size comes from a LIST of the file itself.
            VirtualObjectInfo[] entries = ReadListing(virtualPath);

            if (entries.Length != 1 || entries[0].Type != ObjectType.File)
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.FILE_NOT_EXISTS,
                    "virtualPath");
            }

            return entries[0].Size;
        }

        #endregion VirtualStorageProvider overrides

        /// <summary>
        /// Runs LIST on the virtual path. For a folder path ending with '/', the entries' virtual
        /// paths are that folder path and the name, with a trailing '/' for folders.
        /// </summary>
        private VirtualObjectInfo[] ReadListing(string virtualFolderPath)
        {
            List<VirtualObjectInfo> retVal = new List<VirtualObjectInfo>();
            FtpWebRequest request = CreateRequest(GetUri(virtualFolderPath), WebRequestMethods.Ftp.ListDirectoryDetails);

            using (WebResponse response = request.GetResponse())
            using (StreamReader reader = new StreamReader(response.GetResponseStream()))
            {
                string line;

                while ((line = reader.ReadLine()) != null)
                {
                    Match match = LIST_LINE.Match(line);

                    if (!match.Success)
                    {
                        continue;
                    }

                    bool isFolder = match.Groups["type"].Value == "d";
                    string name = match.Groups["name"].Value;
                    // Without a year the date is within the last year, so a date ahead of now
                    // belongs to the year before.
                    DateTime modifiedDate = DateTime.ParseExact(Regex.Replace(match.Groups["date"].Value, @"\s+", " "),
                        LIST_DATE_FORMATS, CultureInfo.InvariantCulture, DateTimeStyles.None);
                    if (modifiedDate > DateTime.Now.AddDays(1))
                    {
                        modifiedDate = modifiedDate.AddYears(-1);
                    }

                    // FTP gives no creation date, so the modified date stands for both.
                    VirtualObjectInfo virtualObjectInfo = new VirtualObjectInfo(name,
                        isFolder ? 0 : Int64.Parse(match.Groups["size"].Value), modifiedDate, modifiedDate,
                        isFolder ? ObjectType.Directory : ObjectType.File);
                    virtualObjectInfo.VirtualPath = virtualFolderPath + name + (isFolder ? "/" : String.Empty);

                    retVal.Add(virtualObjectInfo);
                }
            }

            return retVal.ToArray();
        }

        private FtpWebRequest CreateRequest(Uri uri, string method)
        {
            FtpWebRequest request = (FtpWebRequest)WebRequest.Create(uri);
            request.Method = method;

            if (m_Credentials != null)
            {
                request.Credentials = m_Credentials;
            }

            return request;
        }

        private static void Execute(FtpWebRequest request)
        {
            request.GetResponse().Close();
        }

        /// <summary>
        /// Resolves "." + virtualPath against the root, so "/docs/a.txt" lands under the root URL,
        /// and refuses a result that lies outside the root.
        /// </summary>
        private Uri GetUri(string virtualPath)
        {
            Uri uri = new Uri(m_RootUri, "." + virtualPath);

            if (!(uri.AbsoluteUri + "/").StartsWith(m_RootUri.AbsoluteUri, StringComparison.OrdinalIgnoreCase))
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.INVALID_VPATH,
                    "virtualPath");
            }

            return uri;
        }
    }
}
