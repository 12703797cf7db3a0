/*
 * Holds the descriptive data for one entry that a provider returns from List: name, size, dates,
 * whether it is a file or a directory, and its virtual path. A provider builds each instance with
 * the five-value constructor and then assigns VirtualPath, and callers read the properties back.
 * Every member is virtual except Type, so a derived class can change how a value is stored or
 * computed.
 */
using System;

namespace SyviRix.ApplicationFramework.VirtualStorage
{
    /// <summary>
    /// This structure provide information about virtual objects i.e. directory or file.
    /// This type is used by the VirtualStorageProvider
    /// indirectly when reporting the content of a virtual directory.
    /// Developers who wish to use direct access to a VirtualStorageProvider should
    /// set this property.
    /// </summary>
    [CLSCompliant(true)]
    public class VirtualObjectInfo
    {
        /// <summary>
        /// Holds the bare entry name as the provider passes it, for example DirectoryInfo.Name,
        /// with no parent folders; VirtualPath falls back to it while m_VirtualPath is null.
        /// </summary>
        private string m_Name;
        /// <summary>
        /// Stays null until VirtualPath is assigned, because neither constructor sets it.
        /// </summary>
        private string m_VirtualPath;
        /// <summary>
        /// FileSystemProvider.List leaves this at 0 for directories.
        /// </summary>
        private Int64 m_Size;
        private DateTime m_CreatedDate;
        private DateTime m_ModifiedDate;
        private ObjectType m_Type;

        /// <summary>
        /// Create a new instance of VirtualObjectInfo class
        /// </summary>
        public VirtualObjectInfo()
        { }

        /// <summary>
        /// Create a new instance of VirtualObjectInfo class
        /// </summary>
        /// <param name="name">The name of the virtual object</param>
        /// <param name="size">The size of the file, in bytes or 0 when the object is a directory</param>
        /// <param name="createdDate">The date when the object was createad</param>
        /// <param name="modifiedDate">The date when the file was last modified</param>
        /// <param name="type">Specify if it is a directory or a file</param>
        public VirtualObjectInfo(string name, Int64 size, DateTime createdDate, DateTime modifiedDate, ObjectType type)
        {
            // The constructor leaves m_VirtualPath null, so until VirtualPath is assigned the
            // object reports a root-level path built from its name.
            this.m_Name = name;
            this.m_Size = size;
            this.m_CreatedDate = createdDate;
            this.m_ModifiedDate = modifiedDate;
            this.m_Type = type;
        }

        /// <summary>
        /// Get or set the object name
        /// </summary>
        virtual public string Name
        {
            get { return m_Name; }
            set { m_Name = value; }
        }

        /// <summary>
        /// Get or set the object virtual path
        /// Virtual paths are fully qualified with a file/directory separator as the root segment,
        /// and a '/' as the file/directory separator  character. e.g. /folder1/folder2/, or /folder2/file.txt
        /// The provider implementation is responsible for translation those virtual paths to physical paths.
        /// </summary>
        virtual public string VirtualPath
        {
            get 
            {
                // This is the fallback for an object whose path was never set. A Name of
                // "report.txt" gives "/report.txt" no matter which folder the entry is really in,
                // and a null Name gives "/" because concatenation treats null as empty.
                if (m_VirtualPath == null)
                {
                    return "/" + m_Name;
                }
                else
                {
                    return m_VirtualPath; 
                }
            }
            set { m_VirtualPath = value; }
        }

        /// <summary>
        /// Get or set the object size in bytes
        /// </summary>
        virtual public Int64 Size
        {
            get { return m_Size; }
            set { m_Size = value; }
        }

        /// <summary>
        /// Get or set the object creation date
        /// </summary>
        virtual public DateTime CreatedDate
        {
            get { return m_CreatedDate; }
            set { m_CreatedDate = value; }
        }

        /// <summary>
        /// Get or set the object modified date
        /// </summary>
        virtual public DateTime ModifiedDate
        {
            get { return m_ModifiedDate; }
            set { m_ModifiedDate = value; }
        }
        
        /// <summary>
        /// Get or set the object type i.e. directory or file.
        /// </summary>
        public ObjectType Type
        {
            get { return m_Type; }
            set { m_Type = value; }
        }

        /// <summary>
        /// Returns the virtual path, including the "/"+Name fallback, so lists and debug views show
        /// where the entry sits.
        /// </summary>
        public override string ToString()
        {
            return VirtualPath; 
        }
    }
}
