/*
 * Holds the slide index reported when a slide ends, as an int copied in at construction and
 * exposed through a read-write property.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_EndSlideEvent
    {
        private int iSlide_;

        public _IImageKitSlideEvents_EndSlideEvent(int iSlide)
        {
            this.iSlide_ = iSlide;
        }
        
        public int iSlide
        {
            get
            {
                return this.iSlide_;
            }
            set
            {
                this.iSlide_ = value;
            }
        }
    }
}
