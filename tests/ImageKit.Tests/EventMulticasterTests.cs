using AxIMAGEKIT7Lib;
using Xunit;

namespace ImageKit.Tests
{
    /// <summary>The control's events reach the form's handlers through AxImageKitEventMulticaster.</summary>
    public class EventMulticasterTests
    {
        [Fact]
        public void AfterScanHandsThePageHandleToTheHandler()
        {
            using (AxImageKit kit = new AxImageKit())
            {
                object sender = null;
                _IImageKitEvents_AfterScanEvent args = null;
                kit.AfterScan += (s, e) => { sender = s; args = e; };

                new AxImageKitEventMulticaster(kit).AfterScan(42, 7, 1, 0);

                Assert.Same(kit, sender);
                Assert.Equal(42, args.dibHandle);
                Assert.Equal(1, args.imageCount);
            }
        }

        [Fact]
        public void MouseMoveImageKeepsTheImagePointApartFromTheView()
        {
            using (AxImageKit kit = new AxImageKit())
            {
                _IImageKitEvents_MouseMoveImageEvent args = null;
                kit.MouseMoveImage += (s, e) => args = e;

                new AxImageKitEventMulticaster(kit).MouseMoveImage(1, 0, -5, -6, 0, 0, 800, 600, 0.5, 0.25, 120, 340);

                Assert.Equal(120, args.x);
                Assert.Equal(340, args.y);
                Assert.Equal(0.25, args.scaleHeight);
            }
        }
    }
}
