/*
 * Wraps a progress value as a short. The class imposes no range, so any value the sender passes,
 * including a negative one, is stored unchanged.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_ProgressEvent
    {
        private short nProgress_;

        public _IImageKitSlideEvents_ProgressEvent(short nProgress)
        {
            this.nProgress_ = nProgress;
        }
        
        public short nProgress
        {
            get
            {
                return this.nProgress_;
            }
            set
            {
                this.nProgress_ = value;
            }
        }
    }
}
