/*
 * Declares the thumbnail control's properties on the interface and as extern members of the class,
 * so each get or set is a call into the COM object rather than managed storage.
 */
namespace IMAGEKIT7THUMBLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The properties of the thumbnail control that the program reads and sets. BackColor is an OLE
    /// colour.
    /// </summary>
    public partial interface IImageKitThumb
    {
        [ComAliasName("System.UInt32")] uint BackColor { get; set; }
        string FilePath { get; set; }
        /// <summary>
        /// FileName has only a getter, so code can read it but cannot assign it.
        /// </summary>
        string FileName { get; }
        string ThumbnailFile { get; set; }
        /// <summary>
        /// RowCount, ColCount and ImageSize are shorts, limited to -32768 through 32767, and an int
        /// value needs an explicit cast to be assigned.
        /// </summary>
        short RowCount { get; set; }
        short ColCount { get; set; }
        short ImageSize { get; set; }
        bool Cancel { get; set; }
    }

    public partial class ImageKitThumbClass
    {
        public virtual extern uint BackColor { get; set; }
        public virtual extern string FilePath { get; set; }
        public virtual extern string FileName { get; }
        public virtual extern string ThumbnailFile { get; set; }
        public virtual extern short RowCount { get; set; }
        public virtual extern short ColCount { get; set; }
        public virtual extern short ImageSize { get; set; }
        public virtual extern bool Cancel { get; set; }
    }
}
