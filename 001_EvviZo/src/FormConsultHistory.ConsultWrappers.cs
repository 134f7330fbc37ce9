using Microsoft.VisualBasic.CompilerServices;
using EvviZo.My;
using System.CodeDom.Compiler;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace EvviZo
{
    public partial class FormConsultHistory : System.Windows.Forms.Form
    {
        internal virtual Label ConsultLabel01
        {
            get
            {
                return imgTabDate10Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate10Label = value;
            }
        }

        internal virtual Label ConsultLabel02
        {
            get
            {
                return imgTabDate11Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate11Label = value;
            }
        }

        internal virtual Label ConsultLabel03
        {
            get
            {
                return imgTabDate12Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate12Label = value;
            }
        }

        internal virtual Label ConsultLabel04
        {
            get
            {
                return imgTabDate13Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate13Label = value;
            }
        }

        internal virtual Label ConsultLabel05
        {
            get
            {
                return imgTabDate14Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate14Label = value;
            }
        }

        internal virtual Label ConsultLabel06
        {
            get
            {
                return imgTabDate15Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate15Label = value;
            }
        }

        internal virtual Label ConsultLabel07
        {
            get
            {
                return imgTabDate16Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate16Label = value;
            }
        }

        internal virtual Label ConsultLabel08
        {
            get
            {
                return imgTabDate17Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate17Label = value;
            }
        }

        internal virtual Label ConsultLabel09
        {
            get
            {
                return imgTabDate18Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate18Label = value;
            }
        }

        internal virtual Label ConsultLabel10
        {
            get
            {
                return imgTabDate19Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate19Label = value;
            }
        }

        internal virtual Label ConsultLabel11
        {
            get
            {
                return imgTabDate20Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate20Label = value;
            }
        }

        internal virtual Label ConsultLabel12
        {
            get
            {
                return imgTabDate21Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate21Label = value;
            }
        }

        internal virtual Label ConsultLabel13
        {
            get
            {
                return imgTabDate22Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate22Label = value;
            }
        }

        internal virtual Label ConsultLabel14
        {
            get
            {
                return imgTabDate23Label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabDate23Label = value;
            }
        }

        internal virtual Panel ConsultPanel01
        {
            get
            {
                return imgTabPerfoR22Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR22Panel = value;
            }
        }

        internal virtual Panel ConsultPanel02
        {
            get
            {
                return panel269;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel269 = value;
            }
        }

        internal virtual Panel ConsultPanel03
        {
            get
            {
                return panel270;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel270 = value;
            }
        }

        internal virtual Panel ConsultPanel04
        {
            get
            {
                return panel271;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel271 = value;
            }
        }

        internal virtual Panel ConsultPanel05
        {
            get
            {
                return panel272;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel272 = value;
            }
        }

        internal virtual Panel ConsultPanel06
        {
            get
            {
                return imgTabPerfoL22Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL22Panel = value;
            }
        }

        internal virtual Panel ConsultPanel07
        {
            get
            {
                return panel154;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel154 = value;
            }
        }

        internal virtual Panel ConsultPanel08
        {
            get
            {
                return panel155;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel155 = value;
            }
        }

        internal virtual Panel ConsultPanel09
        {
            get
            {
                return panel156;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel156 = value;
            }
        }

        internal virtual Panel ConsultPanel10
        {
            get
            {
                return panel157;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel157 = value;
            }
        }

        internal virtual Panel ConsultPanel11
        {
            get
            {
                return imgTabPerfoR16Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR16Panel = value;
            }
        }

        internal virtual Panel ConsultPanel12
        {
            get
            {
                return panel239;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel239 = value;
            }
        }

        internal virtual Panel ConsultPanel13
        {
            get
            {
                return panel240;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel240 = value;
            }
        }

        internal virtual Panel ConsultPanel14
        {
            get
            {
                return panel241;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel241 = value;
            }
        }

        internal virtual Panel ConsultPanel15
        {
            get
            {
                return panel242;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel242 = value;
            }
        }

        internal virtual Panel ConsultPanel16
        {
            get
            {
                return imgTabPerfoL16Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL16Panel = value;
            }
        }

        internal virtual Panel ConsultPanel17
        {
            get
            {
                return panel124;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel124 = value;
            }
        }

        internal virtual Panel ConsultPanel18
        {
            get
            {
                return panel125;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel125 = value;
            }
        }

        internal virtual Panel ConsultPanel19
        {
            get
            {
                return panel126;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel126 = value;
            }
        }

        internal virtual Panel ConsultPanel20
        {
            get
            {
                return panel127;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel127 = value;
            }
        }

        internal virtual Panel ConsultPanel21
        {
            get
            {
                return imgTabPerfoR10Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR10Panel = value;
            }
        }

        internal virtual Panel ConsultPanel22
        {
            get
            {
                return panel209;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel209 = value;
            }
        }

        internal virtual Panel ConsultPanel23
        {
            get
            {
                return panel210;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel210 = value;
            }
        }

        internal virtual Panel ConsultPanel24
        {
            get
            {
                return panel211;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel211 = value;
            }
        }

        internal virtual Panel ConsultPanel25
        {
            get
            {
                return panel212;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel212 = value;
            }
        }

        internal virtual Panel ConsultPanel26
        {
            get
            {
                return imgTabPerfoL10Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL10Panel = value;
            }
        }

        internal virtual Panel ConsultPanel27
        {
            get
            {
                return panel94;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel94 = value;
            }
        }

        internal virtual Panel ConsultPanel28
        {
            get
            {
                return panel95;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel95 = value;
            }
        }

        internal virtual Panel ConsultPanel29
        {
            get
            {
                return panel96;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel96 = value;
            }
        }

        internal virtual Panel ConsultPanel30
        {
            get
            {
                return panel97;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel97 = value;
            }
        }

        internal virtual Panel ConsultPanel31
        {
            get
            {
                return imgTabPerfoR04Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR04Panel = value;
            }
        }

        internal virtual Panel ConsultPanel32
        {
            get
            {
                return panel179;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel179 = value;
            }
        }

        internal virtual Panel ConsultPanel33
        {
            get
            {
                return panel180;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel180 = value;
            }
        }

        internal virtual Panel ConsultPanel34
        {
            get
            {
                return panel181;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel181 = value;
            }
        }

        internal virtual Panel ConsultPanel35
        {
            get
            {
                return panel182;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel182 = value;
            }
        }

        internal virtual Panel ConsultPanel36
        {
            get
            {
                return imgTabPerfoL04Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL04Panel = value;
            }
        }

        internal virtual Panel ConsultPanel37
        {
            get
            {
                return panel51;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel51 = value;
            }
        }

        internal virtual Panel ConsultPanel38
        {
            get
            {
                return panel52;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel52 = value;
            }
        }

        internal virtual Panel ConsultPanel39
        {
            get
            {
                return panel53;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel53 = value;
            }
        }

        internal virtual Panel ConsultPanel40
        {
            get
            {
                return panel54;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel54 = value;
            }
        }

        internal virtual Panel ConsultPanel41
        {
            get
            {
                return imgTabPerfoR21Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR21Panel = value;
            }
        }

        internal virtual Panel ConsultPanel42
        {
            get
            {
                return panel264;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel264 = value;
            }
        }

        internal virtual Panel ConsultPanel43
        {
            get
            {
                return panel265;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel265 = value;
            }
        }

        internal virtual Panel ConsultPanel44
        {
            get
            {
                return panel266;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel266 = value;
            }
        }

        internal virtual Panel ConsultPanel45
        {
            get
            {
                return panel267;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel267 = value;
            }
        }

        internal virtual Panel ConsultPanel46
        {
            get
            {
                return imgTabPerfoL21Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL21Panel = value;
            }
        }

        internal virtual Panel ConsultPanel47
        {
            get
            {
                return panel149;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel149 = value;
            }
        }

        internal virtual Panel ConsultPanel48
        {
            get
            {
                return panel150;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel150 = value;
            }
        }

        internal virtual Panel ConsultPanel49
        {
            get
            {
                return panel151;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel151 = value;
            }
        }

        internal virtual Panel ConsultPanel50
        {
            get
            {
                return panel152;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel152 = value;
            }
        }

        internal virtual Panel ConsultPanel51
        {
            get
            {
                return imgTabPerfoR15Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR15Panel = value;
            }
        }

        internal virtual Panel ConsultPanel52
        {
            get
            {
                return panel234;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel234 = value;
            }
        }

        internal virtual Panel ConsultPanel53
        {
            get
            {
                return panel235;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel235 = value;
            }
        }

        internal virtual Panel ConsultPanel54
        {
            get
            {
                return panel236;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel236 = value;
            }
        }

        internal virtual Panel ConsultPanel55
        {
            get
            {
                return panel237;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel237 = value;
            }
        }

        internal virtual Panel ConsultPanel56
        {
            get
            {
                return imgTabPerfoL15Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL15Panel = value;
            }
        }

        internal virtual Panel ConsultPanel57
        {
            get
            {
                return panel119;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel119 = value;
            }
        }

        internal virtual Panel ConsultPanel58
        {
            get
            {
                return panel120;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel120 = value;
            }
        }

        internal virtual Panel ConsultPanel59
        {
            get
            {
                return panel121;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel121 = value;
            }
        }

        internal virtual Panel ConsultPanel60
        {
            get
            {
                return panel122;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel122 = value;
            }
        }

        internal virtual Panel ConsultPanel61
        {
            get
            {
                return imgTabPerfoR09Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR09Panel = value;
            }
        }

        internal virtual Panel ConsultPanel62
        {
            get
            {
                return panel204;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel204 = value;
            }
        }

        internal virtual Panel ConsultPanel63
        {
            get
            {
                return panel205;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel205 = value;
            }
        }

        internal virtual Panel ConsultPanel64
        {
            get
            {
                return panel206;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel206 = value;
            }
        }

        internal virtual Panel ConsultPanel65
        {
            get
            {
                return panel207;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel207 = value;
            }
        }

        internal virtual Panel ConsultPanel66
        {
            get
            {
                return imgTabPerfoL09Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL09Panel = value;
            }
        }

        internal virtual Panel ConsultPanel67
        {
            get
            {
                return panel89;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel89 = value;
            }
        }

        internal virtual Panel ConsultPanel68
        {
            get
            {
                return panel90;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel90 = value;
            }
        }

        internal virtual Panel ConsultPanel69
        {
            get
            {
                return panel91;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel91 = value;
            }
        }

        internal virtual Panel ConsultPanel70
        {
            get
            {
                return panel92;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel92 = value;
            }
        }

        internal virtual Panel ConsultPanel71
        {
            get
            {
                return imgTabPerfoR03Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR03Panel = value;
            }
        }

        internal virtual Panel ConsultPanel72
        {
            get
            {
                return panel174;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel174 = value;
            }
        }

        internal virtual Panel ConsultPanel73
        {
            get
            {
                return panel175;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel175 = value;
            }
        }

        internal virtual Panel ConsultPanel74
        {
            get
            {
                return panel176;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel176 = value;
            }
        }

        internal virtual Panel ConsultPanel75
        {
            get
            {
                return panel177;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel177 = value;
            }
        }

        internal virtual Panel ConsultPanel76
        {
            get
            {
                return imgTabPerfoL03Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL03Panel = value;
            }
        }

        internal virtual Panel ConsultPanel77
        {
            get
            {
                return panel46;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel46 = value;
            }
        }

        internal virtual Panel ConsultPanel78
        {
            get
            {
                return panel47;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel47 = value;
            }
        }

        internal virtual Panel ConsultPanel79
        {
            get
            {
                return panel48;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel48 = value;
            }
        }

        internal virtual Panel ConsultPanel80
        {
            get
            {
                return panel49;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel49 = value;
            }
        }

        internal virtual Panel ConsultPanel81
        {
            get
            {
                return imgTabPerfoR20Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoR20Panel = value;
            }
        }

        internal virtual Panel ConsultPanel82
        {
            get
            {
                return panel259;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel259 = value;
            }
        }

        internal virtual Panel ConsultPanel83
        {
            get
            {
                return panel260;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel260 = value;
            }
        }

        internal virtual Panel ConsultPanel84
        {
            get
            {
                return panel261;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel261 = value;
            }
        }

        internal virtual Panel ConsultPanel85
        {
            get
            {
                return panel262;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel262 = value;
            }
        }

        internal virtual Panel ConsultPanel86
        {
            get
            {
                return imgTabPerfoL20Panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                imgTabPerfoL20Panel = value;
            }
        }

        internal virtual Panel ConsultPanel87
        {
            get
            {
                return panel144;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel144 = value;
            }
        }

        internal virtual Panel ConsultPanel88
        {
            get
            {
                return panel145;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panel145 = value;
            }
        }
    }
}
