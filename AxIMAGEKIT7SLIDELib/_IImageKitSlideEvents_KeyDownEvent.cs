/*
 * Wraps the int key code of a key-down notification; it is set at construction, and a handler may
 * read or replace it.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_KeyDownEvent
    {
        private int nChar_;

        public _IImageKitSlideEvents_KeyDownEvent(int nChar)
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
