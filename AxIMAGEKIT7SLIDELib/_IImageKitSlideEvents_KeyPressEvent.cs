/*
 * Wraps the character of a key-press notification. Unlike the key-down and key-up classes it
 * stores a 16-bit short, so values above 32767 cannot be held.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_KeyPressEvent
    {
        private short nChar_;

        public _IImageKitSlideEvents_KeyPressEvent(short nChar)
        {
            this.nChar_ = nChar;
        }
        
        public short nChar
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
