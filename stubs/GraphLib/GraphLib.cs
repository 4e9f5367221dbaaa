// Stands in for the graph ActiveX control's interop types (GraphLib): the interfaces the AxGraph wrapper calls.
namespace GraphLib
{
    public interface _DGraph
    {
        AutoIncConstants AutoInc { get; set; }

        BackgroundConstants Background { get; set; }

        string BottomTitle { get; set; }

        ColorDataConstants ColorData { get; set; }

        string CtlVersion { get; set; }

        DataResetConstants DataReset { get; set; }

        DrawModeConstants DrawMode { get; set; }

        DrawStyleConstants DrawStyle { get; set; }

        short ExtraData { get; set; }

        FontFamilyConstants FontFamily { get; set; }

        short FontSize { get; set; }

        FontStyleConstants FontStyle { get; set; }

        FontUseConstants FontUse { get; set; }

        ForegroundConstants Foreground { get; set; }

        string GraphCaption { get; set; }

        float GraphData { get; set; }

        short GraphStyle { get; set; }

        string GraphTitle { get; set; }

        GraphTypeConstants GraphType { get; set; }

        GridStyleConstants GridStyle { get; set; }

        string ImageFile { get; set; }

        IndexStyleConstants IndexStyle { get; set; }

        short LabelEvery { get; set; }

        LabelsConstants Labels { get; set; }

        string LabelText { get; set; }

        string LeftTitle { get; set; }

        LegendStyleConstants LegendStyle { get; set; }

        string LegendText { get; set; }

        LineStatsConstants LineStats { get; set; }

        short NumPoints { get; set; }

        short NumSets { get; set; }

        PaletteConstants Palette { get; set; }

        short PatternData { get; set; }

        PatternedLinesConstants PatternedLines { get; set; }

        StdType.IPictureDisp Picture { get; set; }

        PrintStyleConstants PrintStyle { get; set; }

        string QuickData { get; set; }

        RandomDataConstants RandomData { get; set; }

        short SeeThru { get; set; }

        SymbolDataConstants SymbolData { get; set; }

        ThickLinesConstants ThickLines { get; set; }

        short ThisPoint { get; set; }

        short ThisSet { get; set; }

        short TickEvery { get; set; }

        TicksConstants Ticks { get; set; }

        float XPosData { get; set; }

        float YAxisMax { get; set; }

        float YAxisMin { get; set; }

        YAxisPosConstants YAxisPos { get; set; }

        YAxisStyleConstants YAxisStyle { get; set; }

        short YAxisTicks { get; set; }

        bool Enabled { get; set; }

        BorderStyleConstants BorderStyle { get; set; }

        int hWnd { get; set; }

        string _QuickData { get; set; }

        string AsciiColor { get; set; }

        string AsciiData { get; set; }

        string AsciiExtra { get; set; }

        string AsciiFFamily { get; set; }

        string AsciiFSize { get; set; }

        string AsciiFStyle { get; set; }

        string AsciiLabel { get; set; }

        string AsciiLegend { get; set; }

        string AsciiPattern { get; set; }

        string AsciiSymbol { get; set; }

        string AsciiXPos { get; set; }

        short get_Color(short index);

        void set_Color(short index, short value);

        float get_Data(short index);

        void set_Data(short index, float value);

        short get_Extra(short index);

        void set_Extra(short index, short value);

        short get_FFamily(short index);

        void set_FFamily(short index, short value);

        short get_FSize(short index);

        void set_FSize(short index, short value);

        short get_FStyle(short index);

        void set_FStyle(short index, short value);

        string get_Label(short index);

        void set_Label(short index, string value);

        string get_Legend(short index);

        void set_Legend(short index, string value);

        short get_Pattern(short index);

        void set_Pattern(short index, short value);

        short get_Symbol(short index);

        void set_Symbol(short index, short value);

        float get_XPos(short index);

        void set_XPos(short index, float value);

        void Refresh();

        void LockControl(bool @lock, bool redraw);

        void AboutBox();
    }

    /// <summary>The control's events, as the AxGraph wrapper raises them.</summary>
    public interface _DGraphEvents
    {
        void Click();

        void DblClick();

        void KeyDown(ref short KeyCode, short Shift);

        void KeyPress(ref short KeyAscii);

        void KeyUp(ref short KeyCode, short Shift);

        void MouseDown(short Button, short Shift, int X, int Y);

        void MouseMove(short Button, short Shift, int X, int Y);

        void MouseUp(short Button, short Shift, int X, int Y);
    }

    public enum AutoIncConstants
    {
    }

    public enum BackgroundConstants
    {
    }

    public enum BorderStyleConstants
    {
    }

    public enum ColorDataConstants
    {
    }

    public enum DataResetConstants
    {
    }

    public enum DrawModeConstants
    {
    }

    public enum DrawStyleConstants
    {
    }

    public enum FontFamilyConstants
    {
    }

    public enum FontStyleConstants
    {
    }

    public enum FontUseConstants
    {
    }

    public enum ForegroundConstants
    {
    }

    public enum GraphTypeConstants
    {
    }

    public enum GridStyleConstants
    {
    }

    public enum IndexStyleConstants
    {
    }

    public enum LabelsConstants
    {
    }

    public enum LegendStyleConstants
    {
    }

    public enum LineStatsConstants
    {
    }

    public enum PaletteConstants
    {
    }

    public enum PatternedLinesConstants
    {
    }

    public enum PrintStyleConstants
    {
    }

    public enum RandomDataConstants
    {
    }

    public enum SymbolDataConstants
    {
    }

    public enum ThickLinesConstants
    {
    }

    public enum TicksConstants
    {
    }

    public enum YAxisPosConstants
    {
    }

    public enum YAxisStyleConstants
    {
    }
}
