using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace OrderPackingProcessor
{
    public partial class countForm : Form
    {
        internal virtual Label lbHolo5
        {
            get
            {
                return _lbHolo5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbHolo5 = value;
            }
        }

        internal virtual Panel pnHolo3
        {
            get
            {
                return _pnHolo3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnHolo3 = value;
            }
        }

        internal virtual TextBox txbHolo3
        {
            get
            {
                return _txbHolo3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbHolo3 = value;
            }
        }

        internal virtual Label lbHolo3
        {
            get
            {
                return _lbHolo3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbHolo3 = value;
            }
        }

        internal virtual Panel pnHolo1
        {
            get
            {
                return _pnHolo1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnHolo1 = value;
            }
        }

        internal virtual TextBox txbHolo1
        {
            get
            {
                return _txbHolo1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbHolo1 = value;
            }
        }

        internal virtual Label lbHolo1
        {
            get
            {
                return _lbHolo1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbHolo1 = value;
            }
        }

        internal virtual Panel pnMaxSafPp
        {
            get
            {
                return _pnMaxSafPp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnMaxSafPp = value;
            }
        }

        internal virtual TextBox txbMaxSafPp
        {
            get
            {
                return _txbMaxSafPp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbMaxSafPp = value;
            }
        }

        internal virtual Label lbMaxSafPp
        {
            get
            {
                return _lbMaxSafPp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbMaxSafPp = value;
            }
        }

        internal virtual Panel pnAlto
        {
            get
            {
                return _pnAlto;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnAlto = value;
            }
        }

        internal virtual TextBox txbAlto
        {
            get
            {
                return _txbAlto;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(txbAlto_TextChanged);
                if (_txbAlto != null)
                {
                    _txbAlto.TextChanged -= value2;
                }

                _txbAlto = value;
                if (_txbAlto != null)
                {
                    _txbAlto.TextChanged += value2;
                }
            }
        }

        internal virtual Label lbAlto
        {
            get
            {
                return _lbAlto;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbAlto = value;
            }
        }

        internal virtual GroupBox gbDualAlpha
        {
            get
            {
                return _gbDualAlpha;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbDualAlpha = value;
            }
        }

        internal virtual Panel pnAlphaBody
        {
            get
            {
                return _pnAlphaBody;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnAlphaBody = value;
            }
        }

        internal virtual TextBox txbAlphaBody
        {
            get
            {
                return _txbAlphaBody;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbAlphaBody = value;
            }
        }

        internal virtual Label lbAlphaBody
        {
            get
            {
                return _lbAlphaBody;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbAlphaBody = value;
            }
        }

        internal virtual Panel pnAlphaEye
        {
            get
            {
                return _pnAlphaEye;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnAlphaEye = value;
            }
        }

        internal virtual TextBox txbAlphaEye
        {
            get
            {
                return _txbAlphaEye;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbAlphaEye = value;
            }
        }

        internal virtual Label lbAlphaEye
        {
            get
            {
                return _lbAlphaEye;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbAlphaEye = value;
            }
        }

        internal virtual Panel pnAlphaSet
        {
            get
            {
                return _pnAlphaSet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnAlphaSet = value;
            }
        }

        internal virtual TextBox txbAlphaSet
        {
            get
            {
                return _txbAlphaSet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbAlphaSet = value;
            }
        }

        internal virtual Label lbAlphaSet
        {
            get
            {
                return _lbAlphaSet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbAlphaSet = value;
            }
        }

        internal virtual Panel pnAlphaFace
        {
            get
            {
                return _pnAlphaFace;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnAlphaFace = value;
            }
        }

        internal virtual TextBox txbAlphaFace
        {
            get
            {
                return _txbAlphaFace;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbAlphaFace = value;
            }
        }

        internal virtual Label lbAlphaFace
        {
            get
            {
                return _lbAlphaFace;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbAlphaFace = value;
            }
        }

        internal virtual Panel pnKolPe5
        {
            get
            {
                return _pnKolPe5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnKolPe5 = value;
            }
        }

        internal virtual TextBox txbKolPe5
        {
            get
            {
                return _txbKolPe5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbKolPe5 = value;
            }
        }

        internal virtual Label lbKolPe5
        {
            get
            {
                return _lbKolPe5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbKolPe5 = value;
            }
        }

        internal virtual Panel pnKolPe3
        {
            get
            {
                return _pnKolPe3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnKolPe3 = value;
            }
        }

        internal virtual TextBox txbKolPe3
        {
            get
            {
                return _txbKolPe3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbKolPe3 = value;
            }
        }

        internal virtual Label lbKolPe3
        {
            get
            {
                return _lbKolPe3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbKolPe3 = value;
            }
        }

        internal virtual Panel pnKolPe1
        {
            get
            {
                return _pnKolPe1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnKolPe1 = value;
            }
        }

        internal virtual TextBox txbKolPe1
        {
            get
            {
                return _txbKolPe1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbKolPe1 = value;
            }
        }

        internal virtual Label lbKolPe1
        {
            get
            {
                return _lbKolPe1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbKolPe1 = value;
            }
        }

        internal virtual Panel pnMaxYellow
        {
            get
            {
                return _pnMaxYellow;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnMaxYellow = value;
            }
        }

        internal virtual TextBox txbMaxYellow
        {
            get
            {
                return _txbMaxYellow;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbMaxYellow = value;
            }
        }

        internal virtual Label lbMaxYellow
        {
            get
            {
                return _lbMaxYellow;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbMaxYellow = value;
            }
        }

        internal virtual GroupBox gbAlto
        {
            get
            {
                return _gbAlto;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbAlto = value;
            }
        }

        internal virtual Panel pnATCircle
        {
            get
            {
                return _pnATCircle;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnATCircle = value;
            }
        }

        internal virtual TextBox txbATCircle
        {
            get
            {
                return _txbATCircle;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbATCircle = value;
            }
        }

        internal virtual Label lbATCircle
        {
            get
            {
                return _lbATCircle;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbATCircle = value;
            }
        }

        internal virtual GroupBox gbAlpha
        {
            get
            {
                return _gbAlpha;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbAlpha = value;
            }
        }

        internal virtual Panel pnAPSquare
        {
            get
            {
                return _pnAPSquare;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnAPSquare = value;
            }
        }

        internal virtual TextBox txbAPSquare
        {
            get
            {
                return _txbAPSquare;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbAPSquare = value;
            }
        }

        internal virtual Label lbAPSquare
        {
            get
            {
                return _lbAPSquare;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbAPSquare = value;
            }
        }

        internal virtual Panel pnMaxPeach
        {
            get
            {
                return _pnMaxPeach;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnMaxPeach = value;
            }
        }

        internal virtual TextBox txbMaxPeach
        {
            get
            {
                return _txbMaxPeach;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbMaxPeach = value;
            }
        }

        internal virtual Label lbMaxPeach
        {
            get
            {
                return _lbMaxPeach;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbMaxPeach = value;
            }
        }

        internal virtual Panel pnMaSoo
        {
            get
            {
                return _pnMaSoo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnMaSoo = value;
            }
        }

        internal virtual TextBox txbMaSoo
        {
            get
            {
                return _txbMaSoo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbMaSoo = value;
            }
        }

        internal virtual Label lbMaSoo
        {
            get
            {
                return _lbMaSoo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbMaSoo = value;
            }
        }

        internal virtual Panel pnMaxSMint
        {
            get
            {
                return _pnMaxSMint;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnMaxSMint = value;
            }
        }

        internal virtual TextBox txbMaxSMint
        {
            get
            {
                return _txbMaxSMint;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbMaxSMint = value;
            }
        }

        internal virtual Label lbMaxSMint
        {
            get
            {
                return _lbMaxSMint;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbMaxSMint = value;
            }
        }

        internal virtual Panel pnMeshPouch
        {
            get
            {
                return _pnMeshPouch;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnMeshPouch = value;
            }
        }

        internal virtual TextBox txbMeshPouch
        {
            get
            {
                return _txbMeshPouch;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbMeshPouch = value;
            }
        }

        internal virtual Label lbMeshPouch
        {
            get
            {
                return _lbMeshPouch;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbMeshPouch = value;
            }
        }

        internal virtual Panel pnHyaluronic
        {
            get
            {
                return _pnHyaluronic;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnHyaluronic = value;
            }
        }

        internal virtual TextBox txbHyaluronic
        {
            get
            {
                return _txbHyaluronic;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbHyaluronic = value;
            }
        }

        internal virtual Label lbHyaluronic
        {
            get
            {
                return _lbHyaluronic;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbHyaluronic = value;
            }
        }

        internal virtual Panel pnFirming
        {
            get
            {
                return _pnFirming;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnFirming = value;
            }
        }

        internal virtual TextBox txbFirming
        {
            get
            {
                return _txbFirming;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbFirming = value;
            }
        }

        internal virtual Label lbFirming
        {
            get
            {
                return _lbFirming;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbFirming = value;
            }
        }

        internal virtual Panel pncasemaxwoodi
        {
            get
            {
                return _pncasemaxwoodi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pncasemaxwoodi = value;
            }
        }

        internal virtual TextBox txbcasemaxwoodi
        {
            get
            {
                return _txbcasemaxwoodi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbcasemaxwoodi = value;
            }
        }

        internal virtual Label lbcasemaxwoodi
        {
            get
            {
                return _lbcasemaxwoodi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbcasemaxwoodi = value;
            }
        }

        internal virtual Panel pnmorningshot
        {
            get
            {
                return _pnmorningshot;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnmorningshot = value;
            }
        }

        internal virtual TextBox txbmorningshot
        {
            get
            {
                return _txbmorningshot;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbmorningshot = value;
            }
        }

        internal virtual Label lbmorningshot
        {
            get
            {
                return _lbmorningshot;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbmorningshot = value;
            }
        }

        internal virtual Panel pnnightshot
        {
            get
            {
                return _pnnightshot;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnnightshot = value;
            }
        }

        internal virtual TextBox txbnightshot
        {
            get
            {
                return _txbnightshot;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbnightshot = value;
            }
        }

        internal virtual Label lbnightshot
        {
            get
            {
                return _lbnightshot;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(Label2_Click);
                if (_lbnightshot != null)
                {
                    _lbnightshot.Click -= value2;
                }

                _lbnightshot = value;
                if (_lbnightshot != null)
                {
                    _lbnightshot.Click += value2;
                }
            }
        }

        internal virtual Panel pnelihyalcream
        {
            get
            {
                return _pnelihyalcream;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnelihyalcream = value;
            }
        }

        internal virtual TextBox txbelihyalcream
        {
            get
            {
                return _txbelihyalcream;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbelihyalcream = value;
            }
        }

        internal virtual Label lbelihyalcream
        {
            get
            {
                return _lbelihyalcream;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbelihyalcream = value;
            }
        }

        internal virtual Panel pnelihyalamp
        {
            get
            {
                return _pnelihyalamp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnelihyalamp = value;
            }
        }

        internal virtual TextBox txbelihyalamp
        {
            get
            {
                return _txbelihyalamp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txbelihyalamp = value;
            }
        }
    }
}
