/*
 * Carries the index of the slide about to start and a continue flag typed as object. Handlers can
 * set both through read-write properties.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_StartSlideEvent
    {
        private int iStartSlide_;

        private object bContinue_;

        public _IImageKitSlideEvents_StartSlideEvent(int iStartSlide, ref object bContinue)
        {
            this.iStartSlide_ = iStartSlide;
            // bContinue arrives by ref, but only its current value is copied into the field. Later
            // writes through the bContinue property change this object, not the caller's variable.
            this.bContinue_ = bContinue;
        }
        
        public int iStartSlide
        {
            get
            {
                return this.iStartSlide_;
            }
            set
            {
                this.iStartSlide_ = value;
            }
        }
        
        public object bContinue
        {
            get
            {
                return this.bContinue_;
            }
            set
            {
                this.bContinue_ = value;
            }
        }
    }
}
