// Generated holder names of the hidden-string table g.kk (see g/kk.cs).
global using ResourceStrings = g.kk;
global using FileUtility = w.EtcFunction;
global using GlobalState = g;
global using AppStrings = g.kk;
global using modMain = w.ac;
global using GlobalDefine = w.ac;
global using ModuleGlobal = w.ac;
global using DbCommon = w.ac;
global using Defines = w.ac;
global using World = w.ac;
