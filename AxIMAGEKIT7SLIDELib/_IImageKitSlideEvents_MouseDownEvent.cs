/*
 * Carries one mouse-down notification: button and shift codes as shorts and the pointer position
 * as two floats. All four are set in the constructor, each has its own get/set property, and the
 * layout matches the move and up classes field for field.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public class _IImageKitSlideEvents_MouseDownEvent
    {
        private short nButton_;

        /// <summary>
        /// The shift state is kept as a raw short, and no modifier bits are decoded or checked
        /// here.
        /// </summary>
        private short nShift_;

        /// <summary>
        /// The coordinates are floats, so fractional positions are kept as given. No bounds or unit
        /// conversion is applied to fX or fY.
        /// </summary>
        private float fX_;

        private float fY_;

        public _IImageKitSlideEvents_MouseDownEvent(short nButton, short nShift, float fX, float fY)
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
