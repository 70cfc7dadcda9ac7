// Stand-in for the thumbnail control (see ImageKitThumb.cs): the members of its interface that
// the program never calls. Each throws NotSupportedException.
namespace ActiveX
{
    public partial class ImageKitThumbControl
    {
        void IMAGEKIT7THUMBLib.IImageKitThumb.let_Font(stdole.IFontDisp ppFont) { throw StandIn.NotCalled(); }
        void IMAGEKIT7THUMBLib.IImageKitThumb.About() { throw StandIn.NotCalled(); }
        bool IMAGEKIT7THUMBLib.IImageKitThumb.Scroll() { throw StandIn.NotCalled(); }
        bool IMAGEKIT7THUMBLib.IImageKitThumb.IsSelected(short ImageNumber) { throw StandIn.NotCalled(); }
        bool IMAGEKIT7THUMBLib.IImageKitThumb.SelectImage(short ImageNumber) { throw StandIn.NotCalled(); }
        bool IMAGEKIT7THUMBLib.IImageKitThumb.DeSelectImage(short ImageNumber) { throw StandIn.NotCalled(); }
        bool IMAGEKIT7THUMBLib.IImageKitThumb.Delete(short ImageNumber) { throw StandIn.NotCalled(); }
    }
}
