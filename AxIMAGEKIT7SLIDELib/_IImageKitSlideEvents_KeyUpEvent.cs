/*
 * Wraps the int key code of a key-up notification, stored at construction and readable or
 * replaceable through its property.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_KeyUpEvent
    {
        private int nChar_;

        public _IImageKitSlideEvents_KeyUpEvent(int nChar)
        {
            this.nChar_ = nChar;
        }
        
        public int nChar
        {
            get
            {
                return this.nChar_;
            }
            set
            {
                this.nChar_ = value;
            }
        }
    }
}
