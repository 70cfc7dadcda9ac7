/*
 * Checks that calling AfterScan and MouseMoveImage on a multicaster wrapped around an AxImageKit
 * fires the control's own events, sending the control and mapping the call's positional arguments
 * onto the event-argument fields.
 */
using AxIMAGEKIT7Lib;
using Xunit;

namespace ImageKit.Tests
{
    /// <summary>The control's events reach the form's handlers through AxImageKitEventMulticaster.</summary>
    public class EventMulticasterTests
    {
        [Fact]
        public void AfterScanAndMouseMoveImageHandTheirArgumentsToTheHandlers()
        {
            using (AxImageKit kit = new AxImageKit())
            {
                // These start null, so if a handler never fires, the asserts below fail.
                object sender = null;
                _IImageKitEvents_AfterScanEvent args = null;
                _IImageKitEvents_MouseMoveImageEvent move = null;
                kit.AfterScan += (s, e) => { sender = s; args = e; };
                kit.MouseMoveImage += (s, e) => move = e;

                AxImageKitEventMulticaster multicaster = new AxImageKitEventMulticaster(kit);
                multicaster.AfterScan(42, 7, 1, 0);
                // The last two values (120, 340) should arrive as x and y, and the tenth (0.25) as
                // scaleHeight.
                multicaster.MouseMoveImage(1, 0, -5, -6, 0, 0, 800, 600, 0.5, 0.25, 120, 340);

                // This checks identity, so the multicaster must pass the control as the sender,
                // not itself.
                Assert.Same(kit, sender);
                Assert.Equal(42, args.dibHandle);
                Assert.Equal(1, args.imageCount);
                // The image point is kept apart from the view point.
                Assert.Equal(120, move.x);
                Assert.Equal(340, move.y);
                Assert.Equal(0.25, move.scaleHeight);
            }
        }
    }
}
