// Generated holder names of the hidden-string table g.kk (see g/kk.cs).
global using ResourceStrings = g.kk;
global using FileUtility = w.e;
