LAS	1
# Placeholder pattern: a plain outline piece; the drafted art does not ship.
ENT	1	100	0,0,139	0	1	0,0;16,0	
ENT	1	100	0,0,139	0	1	16,0;16,8	
ENT	1	100	0,0,139	0	1	16,8;0,8	
ENT	1	100	0,0,139	0	1	0,8;0,0	
