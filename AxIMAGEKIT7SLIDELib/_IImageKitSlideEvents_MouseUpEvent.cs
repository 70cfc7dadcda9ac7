/*
 * Carries one mouse-up notification: the released button and the shift state as shorts, plus the
 * pointer position as floats. The constructor sets all four, and each property reads or overwrites
 * its backing field directly.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_MouseUpEvent
    {
        /// <summary>
        /// A handler that reassigns nButton changes only this object, because the field holds a
        /// copy of the value passed to the constructor.
        /// </summary>
        private short nButton_;

        private short nShift_;

        /// <summary>
        /// The position uses float fields like the down and move classes, so the same arithmetic
        /// works on all three.
        /// </summary>
        private float fX_;

        private float fY_;

        public _IImageKitSlideEvents_MouseUpEvent(short nButton, short nShift, float fX, float fY)
        {
            this.nButton_ = nButton;
            this.nShift_ = nShift;
            this.fX_ = fX;
            this.fY_ = fY;
        }
        
        public short nButton
        {
            get
            {
                return this.nButton_;
            }
            set
            {
                this.nButton_ = value;
            }
        }
        
        public short nShift
        {
            get
            {
                return this.nShift_;
            }
            set
            {
                this.nShift_ = value;
            }
        }
        
        public float fX
        {
            get
            {
                return this.fX_;
            }
            set
            {
                this.fX_ = value;
            }
        }
        
        public float fY
        {
            get
            {
                return this.fY_;
            }
            set
            {
                this.fY_ = value;
            }
        }
    }
}
