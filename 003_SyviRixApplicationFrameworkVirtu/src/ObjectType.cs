/*
 * Tells whether a VirtualObjectInfo returned by a provider's List describes a file or a directory.
 */
using System;

namespace SyviRix.ApplicationFramework.VirtualStorage
{
    /// <summary>
    /// The kind of a virtual object.
    /// </summary>
    [CLSCompliant(true)]
    public enum ObjectType
    {
        /// <summary>
        /// The object is a file.
        /// </summary>
        File,
        /// <summary>
        /// The object is a directory.
        /// </summary>
        Directory
    }
}
